' Writes the E and F record lines of a pipe-delimited SPED text file, one method per record type.
' Each method rebuilds the shared Texto field from its record code, appends every field followed
' by a pipe so an empty field still keeps its delimiter, and hands the line to GravaArquivo with
' the shared Arquivo target. Because Texto is a single buffer overwritten by every call, lines
' must be produced one call at a time. Each record type has its own Conta counter, raised after
' the write in every method except Registro_E990. Registro_E990 sums the E counters into its
' closing line, so it must come after the E001, E100 and E110 lines it reports. Any exception is
' caught and shown in a message box naming the record, and the line being built is then not
' written.
Partial Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI

    ''' <summary>
    ''' Writes the E001 opening line and, only when Movimento is "0", an E100 line with the start
    ''' and end dates, so one call can emit two lines and raise two counters.
    ''' </summary>
    Public Function Registro_E100(Optional ByVal Movimento As String = "0", Optional ByVal Inicio As String = "", Optional ByVal Termino As String = "") As Boolean Implements SPED_FI.Registro_E100
        Try
            ' E001 is written and counted before the dates are touched, so it appears even when
            ' the date conversion below fails.
            Texto = "|E001|"
            Texto = Texto & Movimento & "|"
            GravaArquivo(Arquivo, Texto)
            ContaE001 = ContaE001 + 1

            ' The test is an exact string match, so a value such as "00" or " 0" writes only the
            ' E001 line and skips E100.
            If Movimento = "0" Then
                Texto = "|E100|"
                ' CDate parses with the current culture, and an empty or unparsable Inicio or
                ' Termino throws into the Catch. E001 has already been written and counted by
                ' then, so the file gets E001 without E100 and ContaE100 stays unchanged.
                Texto = Texto & Format(CDate(Inicio), "ddMMyyyy") & "|"
                Texto = Texto & Format(CDate(Termino), "ddMMyyyy") & "|"
                GravaArquivo(Arquivo, Texto)
                ContaE100 = ContaE100 + 1
            End If
        Catch objException As Exception
            ' This message names E001 for failures in either line, including a bad E100 date.
            MsgBox("Erro no sistema Função Registro E001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one E110 line of fourteen amounts in parameter order. Every amount is converted, so
    ''' each argument must parse as a number; the defaults are written with a comma, which parses as
    ''' zero under a comma-decimal culture.
    ''' </summary>
    Public Function Registro_E110(Optional ByVal TotalDebito As String = "0,00",
                                  Optional ByVal ValorAjusteDebito As String = "0,00",
                                  Optional ByVal TotalAjusteDebito As String = "0,00",
                                  Optional ByVal TotalAjusteCredito As String = "0,00",
                                  Optional ByVal TotalCredito As String = "0,00",
                                  Optional ByVal ValorAjusteCredito As String = "0,00",
                                  Optional ByVal AjusteCredito As String = "0,00",
                                  Optional ByVal AjusteEstornoDebito As String = "0,00",
                                  Optional ByVal SaldoCredor As String = "0,00",
                                  Optional ByVal SaldoDevedor As String = "0,00",
                                  Optional ByVal TotalDeducao As String = "0,00",
                                  Optional ByVal TotalICMS As String = "0,00",
                                  Optional ByVal SaldoTransportar As String = "0,00",
                                  Optional ByVal ValorRecolhido As String = "0,00") As Boolean Implements SPED_FI.Registro_E110
        Try
            Texto = "|E110|"
            ' CDbl and Format both follow the current culture, so under a comma-decimal culture
            ' "1234,5" becomes 1234.5 and is written as "1234,50". An empty string makes CDbl
            ' throw, which drops the whole line, not just this field.
            Texto = Texto & Format(CDbl(TotalDebito), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorAjusteDebito), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalAjusteDebito), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalAjusteCredito), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalCredito), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorAjusteCredito), "0.00") & "|"
            Texto = Texto & Format(CDbl(AjusteCredito), "0.00") & "|"
            Texto = Texto & Format(CDbl(AjusteEstornoDebito), "0.00") & "|"
            Texto = Texto & Format(CDbl(SaldoCredor), "0.00") & "|"
            Texto = Texto & Format(CDbl(SaldoDevedor), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalDeducao), "0.00") & "|"
            Texto = Texto & Format(CDbl(TotalICMS), "0.00") & "|"
            Texto = Texto & Format(CDbl(SaldoTransportar), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorRecolhido), "0.00") & "|"
            ' ContaE110 is raised only after the write, so a conversion failure in any of the
            ' fourteen fields leaves the counter unchanged.
            GravaArquivo(Arquivo, Texto)
            ContaE110 = ContaE110 + 1
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro E110: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes the E990 closing line, whose single field is the number of E-block lines counted so
    ''' far, including this one.
    ''' </summary>
    Public Function Registro_E990() As Boolean Implements SPED_FI.Registro_E990
        Try
            Texto = "|E990|"
            ' The counter is raised before the sum so the closing line counts itself. This happens
            ' before GravaArquivo, so ContaE990 is raised even if the write fails.
            ContaE990 = ContaE990 + 1
            ' Addition binds tighter than &, so the four counters are summed before being joined
            ' to the text. With one E001, one E100, one E110 and this line, the field is 4. A call
            ' of Registro_E100 with Movimento other than "0" leaves ContaE100 at zero and gives 3.
            ' F counters are not included.
            Texto = Texto & ContaE001 + ContaE100 + ContaE110 + ContaE990 & "|"
            GravaArquivo(Arquivo, Texto)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro E990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes the F001 line opening the F block, with Movimento as its only field.
    ''' </summary>
    Public Function Registro_F001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_FI.Registro_F001
        Try
            ' And evaluates both comparisons, which is harmless on strings. Only "0" and "1" pass
            ' without a message.
            If Movimento <> "0" And Movimento <> "1" Then
                MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & Chr(13) & Chr(13) & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If
            ' The message above does not stop the method: the line is still written with whatever
            ' Movimento was given, and ContaF001 is still raised.
            Texto = "|F001|"
            Texto = Texto & Movimento & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF001 = ContaF001 + 1
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro F001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one F010 line whose only field is the CNPJ argument after it passes through LpNumero.
    ''' </summary>
    Public Function Registro_F010(Optional ByVal CNPJ As String = "") As Boolean Implements SPED_FI.Registro_F010
        Try
            Texto = "|F010|"
            Texto = Texto & LpNumero(CNPJ) & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF010 = ContaF010 + 1
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro F010: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one F100 line of eighteen fields in parameter order. Amount fields left empty stay
    ''' empty, code fields are padded to two digits, and text fields are written as given.
    ''' </summary>
    Public Function Registro_F100(Optional ByVal IND_OPER As String = "",
                  Optional ByVal COD_PART As String = "",
                  Optional ByVal COD_ITEM As String = "",
                  Optional ByVal DT_OPER As String = "",
                  Optional ByVal VL_OPER As String = "",
                  Optional ByVal CstPIS As String = "",
                  Optional ByVal VL_BC_PIS As String = "",
                  Optional ByVal AliquotaPIS As String = "",
                  Optional ByVal VL_PIS As String = "",
                  Optional ByVal CstCOFINS As String = "",
                  Optional ByVal VL_BC_COFINS As String = "",
                  Optional ByVal AliquotaCOFINS As String = "",
                  Optional ByVal VL_COFINS As String = "",
                  Optional ByVal NAT_BC_CRED As String = "",
                  Optional ByVal IND_ORIG_CRED As String = "",
                  Optional ByVal COD_CTA As String = "",
                  Optional ByVal COD_CCUS As String = "",
                  Optional ByVal DESC_DOC_OPER As String = "") As Boolean Implements SPED_FI.Registro_F100
        Try
            Texto = "|F100|"
            Texto = Texto & IND_OPER & "|"
            Texto = Texto & COD_PART & "|"
            Texto = Texto & COD_ITEM & "|"
            ' The operation date goes through DataSPED with a day-month-year pattern, while the
            ' E100 dates above go through CDate and Format.
            Texto = Texto & DataSPED(DT_OPER, "ddMMyyyy") & "|"
            ' An empty amount writes just the delimiter, leaving the field blank. Any non-empty
            ' value must parse as a number, or the whole line is dropped. The same pattern repeats
            ' for the PIS and COFINS base, rate and value below.
            If VL_OPER.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_OPER), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' PadLeft only adds zeros on the left up to two characters: "1" becomes "01", "50" is
            ' unchanged, longer codes are not cut, and an empty code becomes "00", so this field
            ' is never blank.
            Texto = Texto & CstPIS.ToString.PadLeft(2, "0"c) & "|"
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
            ' The COFINS CST is padded the same way as the PIS CST, so an omitted code is also
            ' written as "00".
            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0"c) & "|"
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
            ' NAT_BC_CRED is padded too, so leaving it out writes "00" rather than an empty field.
            ' IND_ORIG_CRED and the account, cost-centre and description fields after it are
            ' written as given.
            Texto = Texto & NAT_BC_CRED.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & IND_ORIG_CRED & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & COD_CCUS & "|"
            Texto = Texto & DESC_DOC_OPER & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF100 = ContaF100 + 1
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro F100: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one F111 line with the process number and indicator exactly as given; unlike F129 and
    ''' F139, the indicator is not padded.
    ''' </summary>
    Public Function Registro_F111(Optional ByVal NUM_PROC As String = "",
                                  Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_F111
        Try
            Texto = "|F111|"
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF111 = ContaF111 + 1
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro F111: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one F120 line of seventeen fields in parameter order. The PIS and COFINS bases and
    ''' values are required here, while the depreciation amounts and the rates may be left empty.
    ''' </summary>
    Public Function Registro_F120(Optional ByVal NAT_BC_CRED As String = "",
                                  Optional ByVal IDENT_BEM_IMOB As String = "",
                                  Optional ByVal IND_ORIG_CRED As String = "",
                                  Optional ByVal IND_UTIL_BEM_IMOB As String = "",
                                  Optional ByVal VL_OPER_DEP As String = "",
                                  Optional ByVal PARC_OPER_NAO_BC_CRED As String = "",
                                  Optional ByVal CstPIS As String = "",
                                  Optional ByVal VL_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS As String = "",
                                  Optional ByVal VL_PIS As String = "",
                                  Optional ByVal CstCOFINS As String = "",
                                  Optional ByVal VL_BC_COFINS As String = "",
                                  Optional ByVal AliquotaCOFINS As String = "",
                                  Optional ByVal VL_COFINS As String = "",
                                  Optional ByVal COD_CTA As String = "",
                                  Optional ByVal COD_CCUS As String = "",
                                  Optional ByVal DESC_BEM_IMOB As String = "") As Boolean Implements SPED_FI.Registro_F120
        Try
            Texto = "|F120|"
            ' This line and the next two pad to two characters, so an omitted NAT_BC_CRED,
            ' IDENT_BEM_IMOB or IND_ORIG_CRED is written as "00" and a "1" as "01".
            Texto = Texto & NAT_BC_CRED.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & IDENT_BEM_IMOB.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & IND_ORIG_CRED.ToString.PadLeft(2, "0"c) & "|"
            ' IND_UTIL_BEM_IMOB is written as given here, while Registro_F130 pads the same field
            ' to two characters.
            Texto = Texto & IND_UTIL_BEM_IMOB & "|"
            If VL_OPER_DEP.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_OPER_DEP), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            If PARC_OPER_NAO_BC_CRED.Length > 0 Then
                Texto = Texto & Format(CDbl(PARC_OPER_NAO_BC_CRED), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & CstPIS.ToString.PadLeft(2, "0"c) & "|"
            ' There is no empty check on the base and value fields, so an empty VL_BC_PIS, VL_PIS,
            ' VL_BC_COFINS or VL_COFINS makes CDbl throw, and no F120 line is written or counted.
            Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & COD_CCUS & "|"
            Texto = Texto & DESC_BEM_IMOB & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF120 = ContaF120 + 1
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro F120: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one F129 line: the process number as given and the indicator padded to two
    ''' characters.
    ''' </summary>
    Public Function Registro_F129(Optional ByVal NUM_PROC As String = "",
                                  Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_F129
        Try
            Texto = "|F129|"
            Texto = Texto & NUM_PROC & "|"
            ' Padding turns an indicator of "1" into "01", and an empty indicator into "00".
            Texto = Texto & IND_PROC.ToString.PadLeft(2, "0"c) & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF129 = ContaF129 + 1
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro F129: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one F130 line of twenty-one fields in parameter order. Most amounts are required, and
    ''' only the two rates and the COFINS value may be left empty.
    ''' </summary>
    Public Function Registro_F130(Optional ByVal NUM_PROC As String = "",
                                  Optional ByVal NAT_BC_CRED As String = "",
                                  Optional ByVal IDENT_BEM_IMOB As String = "",
                                  Optional ByVal IND_ORIG_CRED As String = "",
                                  Optional ByVal IND_UTIL_BEM_IMOB As String = "",
                                  Optional ByVal MES_OPER_AQUIS As String = "",
                                  Optional ByVal VL_OPER_AQUIS As String = "",
                                  Optional ByVal PARC_OPER_NAO_BC_CRED As String = "",
                                  Optional ByVal VL_BC_CRED As String = "",
                                  Optional ByVal IND_NR_PARC As String = "",
                                  Optional ByVal CstPIS As String = "",
                                  Optional ByVal VL_BC_PIS As String = "",
                                  Optional ByVal AliquotaPIS As String = "",
                                  Optional ByVal VL_PIS As String = "",
                                  Optional ByVal CstCOFINS As String = "",
                                  Optional ByVal VL_BC_COFINS As String = "",
                                  Optional ByVal AliquotaCOFINS As String = "",
                                  Optional ByVal VL_COFINS As String = "",
                                  Optional ByVal COD_CTA As String = "",
                                  Optional ByVal COD_CCUS As String = "",
                                  Optional ByVal DESC_BEM_IMOB As String = "") As Boolean Implements SPED_FI.Registro_F130
        Try
            Texto = "|F130|"
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & NAT_BC_CRED.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & IDENT_BEM_IMOB.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & IND_ORIG_CRED.ToString.PadLeft(2, "0"c) & "|"
            ' Unlike Registro_F120, IND_UTIL_BEM_IMOB is padded here, so "1" is written as "01".
            Texto = Texto & IND_UTIL_BEM_IMOB.ToString.PadLeft(2, "0"c) & "|"
            ' The acquisition month goes through DataSPED with a month-year pattern, which yields
            ' six characters such as two for the month and four for the year.
            Texto = Texto & DataSPED(MES_OPER_AQUIS, "MMyyyy") & "|"
            ' The acquisition amount, the part outside the credit base, the credit base and both
            ' tax bases and the PIS value have no empty check. An empty one throws, and the line
            ' is neither written nor counted.
            Texto = Texto & Format(CDbl(VL_OPER_AQUIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(PARC_OPER_NAO_BC_CRED), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_CRED), "0.00") & "|"
            ' IND_NR_PARC is written as given, without padding.
            Texto = Texto & IND_NR_PARC & "|"
            Texto = Texto & CstPIS.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' VL_COFINS is optional here and left blank when empty, unlike in Registro_F120, where
            ' it is always converted.
            If VL_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & COD_CCUS & "|"
            Texto = Texto & DESC_BEM_IMOB & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF130 = ContaF130 + 1
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro F130: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one F139 line with the same layout as F129: the process number as given and the
    ''' indicator padded to two characters.
    ''' </summary>
    Public Function Registro_F139(Optional ByVal NUM_PROC As String = "",
    Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_F139
        Try
            Texto = "|F139|"
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & IND_PROC.ToString.PadLeft(2, "0"c) & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF139 = ContaF139 + 1
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro F139: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes one F150 line of thirteen fields in parameter order. The four stock amounts and both
    ''' credit values are required, while the rates may be empty.
    ''' </summary>
    Public Function Registro_F150(Optional ByVal NAT_BC_CRED As String = "",
                                  Optional ByVal VL_TOT_EST As String = "",
                                  Optional ByVal EST_IMP As String = "",
                                  Optional ByVal VL_BC_EST As String = "",
                                  Optional ByVal VL_BC_MEN_EST As String = "",
                                  Optional ByVal CstPIS As String = "",
                                  Optional ByVal AliquotaPIS As String = "",
                                  Optional ByVal VL_CRED_PIS As String = "",
                                  Optional ByVal CstCOFINS As String = "",
                                  Optional ByVal AliquotaCOFINS As String = "",
                                  Optional ByVal VL_CRED_COFINS As String = "",
                                  Optional ByVal DESC_EST As String = "",
                                  Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_F150
        Try
            Texto = "|F150|"
            Texto = Texto & NAT_BC_CRED.ToString.PadLeft(2, "0"c) & "|"
            ' The total, excluded, base and monthly base amounts are converted without an empty
            ' check, so leaving any of them out drops the whole line.
            Texto = Texto & Format(CDbl(VL_TOT_EST), "0.00") & "|"
            Texto = Texto & Format(CDbl(EST_IMP), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_EST), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_MEN_EST), "0.00") & "|"
            Texto = Texto & CstPIS.ToString.PadLeft(2, "0"c) & "|"
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' The PIS and COFINS credit values are likewise required, even though the rates beside
            ' them may be blank.
            Texto = Texto & Format(CDbl(VL_CRED_PIS), "0.00") & "|"
            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0"c) & "|"
            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If
            Texto = Texto & Format(CDbl(VL_CRED_COFINS), "0.00") & "|"
            ' The description is written before the account code, matching the parameter order,
            ' and both are written as given.
            Texto = Texto & DESC_EST & "|"
            Texto = Texto & COD_CTA & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF150 = ContaF150 + 1
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro F150: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

End Class
