' Writes the pipe-delimited lines of block D from record D350 through the closing D990, with one
' public function per record type, each implementing its SPED_PC member. Every function rebuilds
' the Texto field from "|code|" plus each argument followed by "|", hands it with Arquivo to
' GravaArquivo, raises its own ContaD counter and returns True. Any exception shows a message box
' and returns False without raising the counter. Nothing here enforces an order between records:
' lines reach the file in call order. Registro_D990 must run after all the others, since it totals
' the counters they raise.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Alsalia_SPED_PC
	Inherits Alsalia_Funcao
	Implements SPED_PC
	
	''' <summary>
	''' All arguments are strings that default to "". GT_FIN and VL_BRT have no empty-value branch,
	''' so leaving either one out makes CDbl throw and the record is not written.
	''' </summary>
	Public Function Registro_D350(Optional ByVal COD_MOD As String = "", Optional ByVal ECF_MOD As String = "", Optional ByVal ECF_FAB As String = "", Optional ByVal DT_DOC As String = "", Optional ByVal CRO As String = "", Optional ByVal CRZ As String = "", Optional ByVal NUM_COO_FIN As String = "", Optional ByVal GT_FIN As String = "", Optional ByVal VL_BRT As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D350
		Try
			
			' Texto is a class-level field, not a local, and each function overwrites it from the
			' start. Two record functions must therefore never build lines at the same time.
			Texto = "|D350|"
			Texto = Texto & COD_MOD & "|"
			Texto = Texto & ECF_MOD & "|"
			Texto = Texto & ECF_FAB & "|"
			' DataSPED gets the date text and the "ddMMyyyy" pattern, and its result becomes the
			' field as it is returned.
			Texto = Texto & DataSPED(DT_DOC, "ddMMyyyy") & "|"
			Texto = Texto & CRO & "|"
			Texto = Texto & CRZ & "|"
			Texto = Texto & NUM_COO_FIN & "|"
			' CDbl("") throws InvalidCastException, which goes to the Catch. Format uses the
			' current culture's decimal separator and no grouping, so under a comma culture
			' "1234,5" becomes "1234,50".
			Texto = Texto & Format(CDbl(GT_FIN), "0.00") & "|"
			Texto = Texto & Format(CDbl(VL_BRT), "0.00") & "|"
			Texto = Texto & CstPIS & "|"
			' When an optional value is empty, only its "|" is written. The field stays empty but
			' keeps its position, so later columns do not shift; an empty VL_BC_PIS right after
			' CstPIS "01" gives "01||".
			If VL_BC_PIS.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			If AliquotaPIS.Length > 0 Then
				' This rate is treated as a money-style value with two decimals. The per-unit rate
				' further down gets four decimals instead.
				Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			' Quantities keep three decimals and per-unit rates four, unlike money amounts.
			If QUANT_BC_PIS.Length > 0 Then
				Texto = Texto & Format(CDbl(QUANT_BC_PIS), "0.000") & "|"
			Else
				Texto = Texto & "|"
			End If
			If AliquotaPIS_QUANT.Length > 0 Then
				Texto = Texto & Format(CDbl(AliquotaPIS_QUANT), "0.0000") & "|"
			Else
				Texto = Texto & "|"
			End If
			If VL_PIS.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			' CST codes are copied as text, unlike the amounts, so leading zeros survive and an
			' empty code leaves an empty field.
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
			If QUANT_BC_COFINS.Length > 0 Then
				Texto = Texto & Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"
			Else
				Texto = Texto & "|"
			End If
			If AliquotaCOFINS_QUANT.Length > 0 Then
				Texto = Texto & Format(CDbl(AliquotaCOFINS_QUANT), "0.0000") & "|"
			Else
				Texto = Texto & "|"
			End If
			If VL_COFINS.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			' The line always ends with "|" after the last field, because every field appends its
			' own terminator.
			Texto = Texto & COD_CTA & "|"
			' GravaArquivo gets the finished line only after every conversion has succeeded, so a
			' bad number never leaves a partial line in the file.
			GravaArquivo(Arquivo, Texto)
			' The counter rises only after the write call returns without an exception, so it
			' matches the number of D350 lines written.
			ContaD350 = ContaD350 + 1
			Registro_D350 = True
		Catch ex As Exception
			' Every failure ends here: it shows a message, writes nothing and does not count the
			' record. The function then returns False, so the caller can see the record is missing.
			MsgBox("Erro no sistema Função Registro D350: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
	End Function
	
	''' <summary>
	''' Both fields are copied as given with no conversion. GravaArquivo is therefore the only call
	''' in this function that can reach the Catch.
	''' </summary>
	Public Function Registro_D359(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_D359
		Try
			
			Texto = "|D359|"
			Texto = Texto & NUM_PROC & "|"
			Texto = Texto & IND_PROC & "|"
			GravaArquivo(Arquivo, Texto)
			ContaD359 = ContaD359 + 1
			Registro_D359 = True
		Catch ex As Exception
			MsgBox("Erro no sistema Função Registro D359: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
		
	End Function
	
	''' <summary>
	''' VL_DOC and VL_SERV are converted without an emptiness check, so both must hold numbers or
	''' the call returns False. The other amounts may be "".
	''' </summary>
	Public Function Registro_D500(Optional ByVal IND_OPER As String = "", Optional ByVal IND_EMIT As String = "", Optional ByVal COD_PART As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal COD_SIT As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DT_DOC As String = "", Optional ByVal DT_A_P As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal VL_SERV As String = "", Optional ByVal VL_SERV_NT As String = "", Optional ByVal VL_TERC As String = "", Optional ByVal VL_DA As String = "", Optional ByVal VL_BC_ICMS As String = "", Optional ByVal VL_ICMS As String = "", Optional ByVal COD_INF As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal VL_COFINS As String = "") As Boolean Implements SPED_PC.Registro_D500
		Try
			Texto = "|D500|"
			Texto = Texto & IND_OPER & "|"
			Texto = Texto & IND_EMIT & "|"
			Texto = Texto & COD_PART & "|"
			Texto = Texto & COD_MOD & "|"
			Texto = Texto & COD_SIT & "|"
			Texto = Texto & SER & "|"
			Texto = Texto & SUBSERIE & "|"
			Texto = Texto & NUM_DOC & "|"
			Texto = Texto & DataSPED(DT_DOC, "ddMMyyyy") & "|"
			' Both date fields go through DataSPED with the same pattern.
			Texto = Texto & DataSPED(DT_A_P, "ddMMyyyy") & "|"
			Texto = Texto & Format(CDbl(VL_DOC), "0.00") & "|"
			If VL_DESC.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			Texto = Texto & Format(CDbl(VL_SERV), "0.00") & "|"
			If VL_SERV_NT.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_SERV_NT), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			If VL_TERC.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_TERC), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			If VL_DA.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_DA), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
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
			' COD_INF is copied verbatim between the ICMS amounts and the PIS amount. An empty
			' code leaves an empty column there.
			Texto = Texto & COD_INF & "|"
			If VL_PIS.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			If VL_COFINS.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			
			GravaArquivo(Arquivo, Texto)
			ContaD500 = ContaD500 + 1
			Registro_D500 = True
		Catch ex As Exception
			MsgBox("Erro no sistema Função Registro D500: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
	End Function
	
	''' <summary>
	''' VL_ITEM must be numeric. The base, the rate and the PIS amount may each be left "" and then
	''' produce empty columns.
	''' </summary>
	Public Function Registro_D501(Optional ByVal CstPIS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D501
		Try
			
			Texto = "|D501|"
			Texto = Texto & CstPIS & "|"
			Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"
			' NAT_BC_CRED is copied as text, so any leading zeros in the code stay as given.
			Texto = Texto & NAT_BC_CRED & "|"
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
			ContaD501 = ContaD501 + 1
			Registro_D501 = True
		Catch ex As Exception
			MsgBox("Erro no sistema Função Registro D501: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
		
	End Function
	
	''' <summary>
	''' Builds the same layout as Registro_D501, with CstCOFINS and the COFINS base, rate and
	''' amount. It raises ContaD505 instead.
	''' </summary>
	Public Function Registro_D505(Optional ByVal CstCOFINS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D505
		Try
			
			Texto = "|D505|"
			Texto = Texto & CstCOFINS & "|"
			' VL_ITEM has no empty branch here either, so an empty or non-numeric value stops the
			' record.
			Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"
			Texto = Texto & NAT_BC_CRED & "|"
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
			ContaD505 = ContaD505 + 1
			Registro_D505 = True
		Catch ex As Exception
			MsgBox("Erro no sistema Função Registro D505: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
		
	End Function
	
	''' <summary>
	''' Same two verbatim fields as Registro_D359, with only the record code and counter changed.
	''' </summary>
	Public Function Registro_D509(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_D509
		Try
			
			Texto = "|D509|"
			Texto = Texto & NUM_PROC & "|"
			Texto = Texto & IND_PROC & "|"
			GravaArquivo(Arquivo, Texto)
			ContaD509 = ContaD509 + 1
			Registro_D509 = True
		Catch ex As Exception
			MsgBox("Erro no sistema Função Registro D509: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
	End Function
	
	''' <summary>
	''' VL_DOC and VL_SERV are required numbers, and the remaining amounts are optional.
	''' </summary>
	Public Function Registro_D600(Optional ByVal COD_MOD As String = "", Optional ByVal COD_MUN As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal IND_REC As String = "", Optional ByVal QTD_CONS As String = "", Optional ByVal DT_DOC_INI As String = "", Optional ByVal DT_DOC_FIN As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal VL_SERV As String = "", Optional ByVal VL_SERV_NT As String = "", Optional ByVal VL_TERC As String = "", Optional ByVal VL_DA As String = "", Optional ByVal VL_BC_ICMS As String = "", Optional ByVal VL_ICMS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal VL_COFINS As String = "") As Boolean Implements SPED_PC.Registro_D600
		Try
			
			Texto = "|D600|"
			Texto = Texto & COD_MOD & "|"
			Texto = Texto & COD_MUN & "|"
			Texto = Texto & SER & "|"
			Texto = Texto & SUBSERIE & "|"
			Texto = Texto & IND_REC & "|"
			' QTD_CONS goes out exactly as passed, with no numeric formatting, so the caller
			' decides how it looks.
			Texto = Texto & QTD_CONS & "|"
			' Start and end dates are formatted one after the other. Nothing here checks that the
			' start comes before the end.
			Texto = Texto & DataSPED(DT_DOC_INI, "ddMMyyyy") & "|"
			Texto = Texto & DataSPED(DT_DOC_FIN, "ddMMyyyy") & "|"
			Texto = Texto & Format(CDbl(VL_DOC), "0.00") & "|"
			If VL_DESC.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If

            ' VL_SERV has no empty-value branch, so an empty value makes CDbl throw, just as
            ' VL_DOC does.
            Texto = Texto & Format(CDbl(VL_SERV), "0.00") & "|"
			If VL_SERV_NT.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_SERV_NT), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			If VL_TERC.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_TERC), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			If VL_DA.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_DA), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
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
			If VL_PIS.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			If VL_COFINS.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			GravaArquivo(Arquivo, Texto)
			ContaD600 = ContaD600 + 1
			Registro_D600 = True
		Catch ex As Exception
			MsgBox("Erro no sistema Função Registro D600: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
	End Function
	
	''' <summary>
	''' COD_CLASS is written as text and VL_ITEM is a required number. VL_DESC sits before the CST
	''' and may be "".
	''' </summary>
	Public Function Registro_D601(Optional ByVal COD_CLASS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D601
		Try
			
			Texto = "|D601|"
			Texto = Texto & COD_CLASS & "|"
			Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"
			If VL_DESC.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
			' The CST follows the discount and is copied unchanged.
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
			Texto = Texto & COD_CTA & "|"
			GravaArquivo(Arquivo, Texto)
			ContaD601 = ContaD601 + 1
			Registro_D601 = True
		Catch ex As Exception
			MsgBox("Erro no sistema Função Registro D601: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
	End Function
	
	''' <summary>
	''' Same layout as Registro_D601, with the COFINS fields in place of PIS, and it raises
	''' ContaD605.
	''' </summary>
	Public Function Registro_D605(Optional ByVal COD_CLASS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D605
		Try
			
			Texto = "|D605|"
			Texto = Texto & COD_CLASS & "|"
			Texto = Texto & Format(CDbl(VL_ITEM), "0.00") & "|"
			If VL_DESC.Length > 0 Then
				Texto = Texto & Format(CDbl(VL_DESC), "0.00") & "|"
			Else
				Texto = Texto & "|"
			End If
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
			' COD_CTA closes the line like the PIS counterpart. An empty account writes just the
			' final "|".
			Texto = Texto & COD_CTA & "|"
			GravaArquivo(Arquivo, Texto)
			ContaD605 = ContaD605 + 1
			Registro_D605 = True
		Catch ex As Exception
			MsgBox("Erro no sistema Função Registro D605: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
	End Function
	
	''' <summary>
	''' The counter is raised only after the line is written, as in the other functions.
	''' </summary>
	Public Function Registro_D609(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_D609
		Try
			
			Texto = "|D609|"
			Texto = Texto & NUM_PROC & "|"
			Texto = Texto & IND_PROC & "|"
			GravaArquivo(Arquivo, Texto)
			ContaD609 = ContaD609 + 1
			Registro_D609 = True
		Catch ex As Exception
			MsgBox("Erro no sistema Função Registro D609: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
	End Function
	
	''' <summary>
	''' Must be the last block D call, because the total only includes counters already raised.
	''' </summary>
	Public Function Registro_D990() As Boolean Implements SPED_PC.Registro_D990
		Try
			
			Texto = "|D990|"
			' The counter rises before the sum is taken, so the closing line counts itself. If
			' only ContaD001 and ContaD010 are 1, the total is 1 + 1 + 1 = 3.
			ContaD990 = ContaD990 + 1
			' In Visual Basic, + binds more tightly than &, so the counters are added first and
			' the total is then appended as one number. For the example above, the line is
			' "|D990|3|".
			Texto = Texto & ContaD001 + ContaD010 + ContaD100 + ContaD101 + ContaD105 + ContaD111 + ContaD200 + ContaD201 + ContaD205 + ContaD209 + ContaD300 + ContaD309 + ContaD350 + ContaD359 + ContaD500 + ContaD501 + ContaD505 + ContaD509 + ContaD600 + ContaD601 + ContaD605 + ContaD609 + ContaD990 & "|"
			' The counter was already raised above, so a failed write here still leaves ContaD990
			' one higher. A second call also counts this record twice.
			GravaArquivo(Arquivo, Texto)
			Registro_D990 = True
			
		Catch ex As Exception
			' On failure, the function shows the message and returns False, the default value of
			' its Boolean result.
			MsgBox("Erro no sistema Função Registro D990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
		End Try
	End Function
End Class
