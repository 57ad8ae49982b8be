' Builds the pipe-delimited lines of records D001 through D309, one record per call. Each function
' resets the shared Texto buffer to its record code, appends its arguments each followed by a
' pipe, passes the line to GravaArquivo with Arquivo, and then increments that record's own
' counter. Text fields are copied unchanged, dates go through DataSPED or CDate, and amounts go
' through CDbl and Format with two decimals. Optional amounts become an empty field when their
' string is empty. An exception inside the Try shows a message box and the function returns False
' without counting the record; the functions impose no order among the records.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Alsalia_SPED_PC
	Inherits Alsalia_Funcao
	Implements SPED_PC
	' Registro D001
  Public Function Registro_D001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_PC.Registro_D001
    ' Opens the block. Movimento goes into the record exactly as passed. When the message box has
    ' been shown, the record is neither written nor counted.
    Try
      ' The comparison is exact text, so values such as "01" or " 1" are rejected just like any
      ' other string.
      If Movimento <> "0" And Movimento <> "1" Then
        MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", VB.MsgBoxStyle.Critical, "TalroLio")
        Return False
      End If
      Me.Texto = "|D001|"
      Me.Texto &= Movimento & "|"
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      ' The counter rises only after GravaArquivo returns without throwing, so a failed write
      ' leaves the count unchanged.
      Me.ContaD001 += 1
      Return True
    Catch e As Exception
      ' In a Catch block, Err.Number and Err.Description describe the caught exception. After the
      ' box closes, the function ends without a Return and so yields False, the Boolean default.
      MsgBox("Erro no sistema Função Registro D001: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	' Registro D010
  Public Function Registro_D010(Optional ByVal CNPJ As String = "", Optional ByVal QTD_REG_BLC As String = "") As Boolean Implements SPED_PC.Registro_D010
    Try
      Me.Texto = "|D010|"
      ' Mid keeps at most the first 14 characters of LpNumero's result; a shorter result passes
      ' whole.
      Me.Texto &= VB.Mid(Me.LpNumero(CNPJ), 1, 14) & "|"
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      Me.ContaD010 += 1
      Return True
    Catch e As Exception
      MsgBox("Erro no sistema Função Registro D010: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	
  Public Function Registro_D100(Optional ByVal IND_OPER As String = "", Optional ByVal IND_EMIT As String = "", Optional ByVal COD_PART As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal COD_SIT As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal CHV_CTE As String = "", Optional ByVal DT_DOC As String = "", Optional ByVal DT_A_P As String = "", Optional ByVal TPCTe As String = "", Optional ByVal CHV_CTE_REF As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal IND_FRT As String = "", Optional ByVal VL_SERV As String = "", Optional ByVal VL_BC_ICMS As String = "", Optional ByVal VL_ICMS As String = "", Optional ByVal VL_NT As String = "", Optional ByVal COD_INF As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D100
    Try
      ' Texto is assigned rather than appended, so anything left from the previous record is
      ' discarded before the new line is built.
      Me.Texto = "|D100|"
      Me.Texto &= IND_OPER & "|"
      Me.Texto &= IND_EMIT & "|"
      Me.Texto &= COD_PART & "|"
      Me.Texto &= COD_MOD & "|"
      Me.Texto &= COD_SIT & "|"
      Me.Texto &= SER & "|"
      Me.Texto &= SUBSERIE & "|"
      Me.Texto &= NUM_DOC & "|"
      Me.Texto &= CHV_CTE & "|"
      ' DataSPED is given the ddMMyyyy pattern, so the date field carries no separators.
      Me.Texto &= DataSPED(DT_DOC, "ddMMyyyy") & "|"
      ' When DT_A_P is empty, the field stays blank. Otherwise CDate parses it under the current
      ' culture, and text that is not a date throws, which sends control to the Catch before
      ' anything is written.
      If DT_A_P.Length > 0 Then
        Me.Texto &= VB.Format(CDate(DT_A_P), "ddMMyyyy") & "|"
      Else
        Me.Texto &= "|"
      End If
      Me.Texto &= TPCTe & "|"
      Me.Texto &= CHV_CTE_REF & "|"
      ' VL_DOC has no empty check, so it must hold a number: CDbl on an empty string throws and
      ' the whole record is dropped. The "0.00" pattern rounds to two places with no thousands
      ' separator, e.g. 1500.5 becomes 1500.50, using the current culture's decimal separator.
      Me.Texto &= VB.Format(CDbl(VL_DOC), "0.00") & "|"
      ' Optional amounts emit only the pipe when empty, which keeps later fields in their
      ' positions. For example, VL_DOC 150, VL_DESC empty and IND_FRT 0 produce 150.00||0| inside
      ' the line.
      If VL_DESC.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_DESC), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      Me.Texto &= IND_FRT & "|"
      ' Like VL_DOC, VL_SERV is always converted, so an empty or non-numeric value aborts the
      ' record.
      Me.Texto &= VB.Format(CDbl(VL_SERV), "0.00") & "|"
      If VL_BC_ICMS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_BC_ICMS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If VL_ICMS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_ICMS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If VL_NT.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_NT), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      Me.Texto &= COD_INF & "|"
      Me.Texto &= COD_CTA & "|"
      ' The line is written only after every field has been built, so a conversion failure earlier
      ' leaves no partial line in the file.
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      Me.ContaD100 += 1
      Return True
    Catch e As Exception
      MsgBox("Erro no sistema Função Registro D100: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	
  Public Function Registro_D101(Optional ByVal IND_NAT_FRT As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal CstPIS As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D101
    Try
      Me.Texto = "|D101|"
      Me.Texto &= IND_NAT_FRT & "|"
      ' VL_ITEM is converted without an empty check, so it must be numeric for the record to be
      ' written.
      Me.Texto &= VB.Format(CDbl(VL_ITEM), "0.00") & "|"
      Me.Texto &= CstPIS & "|"
      Me.Texto &= NAT_BC_CRED & "|"
      If VL_BC_PIS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_BC_PIS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If AliquotaPIS.Length > 0 Then
        ' The rate is also rounded to two decimals: 7.6 becomes 7.60 and 1.65 stays 1.65, while a
        ' rate with more decimals loses the extra digits.
        Me.Texto &= VB.Format(CDbl(AliquotaPIS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If VL_PIS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_PIS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      Me.Texto &= COD_CTA & "|"
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      ' The counter is incremented only on the success path, after the write.
      Me.ContaD101 += 1
      Return True
    Catch e As Exception
      MsgBox("Erro no sistema Função Registro D101: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	
  Public Function Registro_D105(Optional ByVal IND_NAT_FRT As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D105
    Try
      Me.Texto = "|D105|"
      Me.Texto &= IND_NAT_FRT & "|"
      ' Same layout and rules as Registro_D101, with the COFINS fields taking the place of the PIS
      ' ones.
      Me.Texto &= VB.Format(CDbl(VL_ITEM), "0.00") & "|"
      Me.Texto &= CstCOFINS & "|"
      Me.Texto &= NAT_BC_CRED & "|"
      If VL_BC_COFINS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_BC_COFINS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If AliquotaCOFINS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(AliquotaCOFINS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If VL_COFINS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_COFINS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      Me.Texto &= COD_CTA & "|"
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      Me.ContaD105 += 1
      Return True
    Catch e As Exception
      MsgBox("Erro no sistema Função Registro D105: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	
  Public Function Registro_D111(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_D111
    Try
      Me.Texto = "|D111|"
      ' Both process fields are copied as passed with no checks, so empty arguments give the line
      ' |D111|||.
      Me.Texto &= NUM_PROC & "|"
      Me.Texto &= IND_PROC & "|"
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      Me.ContaD111 += 1
      Return True
    Catch e As Exception
      MsgBox("Erro no sistema Função Registro D111: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	
  Public Function Registro_D200(Optional ByVal COD_MOD As String = "", Optional ByVal COD_SIT As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC_INI As String = "", Optional ByVal NUM_DOC_FIN As String = "", Optional ByVal CFOP As String = "", Optional ByVal DT_REF As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "") As Boolean Implements SPED_PC.Registro_D200
    Try
      Me.Texto = "|D200|"
      Me.Texto &= COD_MOD & "|"
      Me.Texto &= COD_SIT & "|"
      Me.Texto &= SER & "|"
      Me.Texto &= SUBSERIE & "|"
      Me.Texto &= NUM_DOC_INI & "|"
      Me.Texto &= NUM_DOC_FIN & "|"
      Me.Texto &= CFOP & "|"
      ' The reference date uses the same DataSPED conversion as the D100 document date.
      Me.Texto &= DataSPED(DT_REF, "ddMMyyyy") & "|"
      ' VL_DOC is required here as in D100, while VL_DESC below may be empty.
      Me.Texto &= VB.Format(CDbl(VL_DOC), "0.00") & "|"
      If VL_DESC.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_DESC), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      Me.ContaD200 += 1
      Return True
    Catch e As Exception
      MsgBox("Erro no sistema Função Registro D200: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	
  Public Function Registro_D201(Optional ByVal CstPIS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D201
    Try
      Me.Texto = "|D201|"
      Me.Texto &= CstPIS & "|"
      ' Unlike D101, the CST comes before VL_ITEM and there is no freight-nature or credit-base
      ' field.
      Me.Texto &= VB.Format(CDbl(VL_ITEM), "0.00") & "|"
      If VL_BC_PIS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_BC_PIS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If AliquotaPIS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(AliquotaPIS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If VL_PIS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_PIS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      Me.Texto &= COD_CTA & "|"
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      Me.ContaD201 += 1
      Return True
    Catch e As Exception
      MsgBox("Erro no sistema Função Registro D201: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	
  Public Function Registro_D205(Optional ByVal CstCOFINS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D205
    Try
      Me.Texto = "|D205|"
      Me.Texto &= CstCOFINS & "|"
      ' Mirrors Registro_D201 field for field, with the COFINS values.
      Me.Texto &= VB.Format(CDbl(VL_ITEM), "0.00") & "|"
      If VL_BC_COFINS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_BC_COFINS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If AliquotaCOFINS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(AliquotaCOFINS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If VL_COFINS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_COFINS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      Me.Texto &= COD_CTA & "|"
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      Me.ContaD205 += 1
      Return True
    Catch e As Exception
      MsgBox("Erro no sistema Função Registro D205: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	
  Public Function Registro_D209(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_D209
    Try
      Me.Texto = "|D209|"
      ' Same two-field layout as D111, written under its own code and counter.
      Me.Texto &= NUM_PROC & "|"
      Me.Texto &= IND_PROC & "|"
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      Me.ContaD209 += 1
      Return True
    Catch e As Exception
      MsgBox("Erro no sistema Função Registro D209: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	
  Public Function Registro_D300(Optional ByVal COD_MOD As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC_INI As String = "", Optional ByVal NUM_DOC_FIN As String = "", Optional ByVal CFOP As String = "", Optional ByVal DT_REF As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_D300
    Try
      Me.Texto = "|D300|"
      Me.Texto &= COD_MOD & "|"
      Me.Texto &= SER & "|"
      Me.Texto &= SUBSERIE & "|"
      Me.Texto &= NUM_DOC_INI & "|"
      Me.Texto &= NUM_DOC_FIN & "|"
      Me.Texto &= CFOP & "|"
      ' D300 has no COD_SIT field; the date follows CFOP directly, unlike D200.
      Me.Texto &= DataSPED(DT_REF, "ddMMyyyy") & "|"
      Me.Texto &= VB.Format(CDbl(VL_DOC), "0.00") & "|"
      If VL_DESC.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_DESC), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      ' The PIS group comes first, with its CST copied unchanged and its base, rate and amount
      ' each optional. The same pattern is then repeated for COFINS.
      Me.Texto &= CstPIS & "|"
      If VL_BC_PIS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_BC_PIS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If AliquotaPIS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(AliquotaPIS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If VL_PIS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_PIS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      ' The COFINS group starts here, so the order of the PIS arguments and the COFINS arguments
      ' decides which column each value lands in.
      Me.Texto &= CstCOFINS & "|"
      If VL_BC_COFINS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_BC_COFINS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If AliquotaCOFINS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(AliquotaCOFINS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      If VL_COFINS.Length > 0 Then
        Me.Texto &= VB.Format(CDbl(VL_COFINS), "0.00") & "|"
      Else
        Me.Texto &= "|"
      End If
      Me.Texto &= COD_CTA & "|"
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      ' ContaD300 is incremented only after the complete line has been written.
      Me.ContaD300 += 1
      Return True
    Catch e As Exception
      MsgBox("Erro no sistema Função Registro D300: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function
	
  Public Function Registro_D309(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_D309
    Try
      Me.Texto = "|D309|"
      ' Same two-field layout as D111 and D209, counted separately in ContaD309.
      Me.Texto &= NUM_PROC & "|"
      Me.Texto &= IND_PROC & "|"
      Call Me.GravaArquivo(Me.Arquivo, Me.Texto)
      Me.ContaD309 += 1
      Return True
    Catch e As Exception
      ' As in the other functions, after the message the function falls through and returns False,
      ' and ContaD309 is unchanged.
      MsgBox("Erro no sistema Função Registro D309: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
    End Try
  End Function

End Class
