' Builds one pipe-delimited text line per call for the F200 to F550 record kinds and writes it
' out, with one function per record kind. Each function resets the shared Texto buffer to the
' record tag and appends every field followed by "|". It then passes the line to GravaArquivo
' together with Arquivo and increments that record's Conta counter. Because every call overwrites
' Texto, the calls must run one at a time. Codes are zero-padded to two characters, amounts are
' run through CDbl and Format, and free text is copied as given.
Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI


#Region "Registro F200 - Detalhamento das Receitas de Atividades Imobiliárias Sujeitas ao Regime de Caixa"
''' <summary>
''' Writes the 21 F200 fields in parameter order. DT_OPER, VL_TOT_VEND, VL_REC_ACUM and VL_TOT_REC
''' have no empty-string branch, so they must hold convertible text even though they are Optional.
''' CDbl("") throws, so the record would not be written. The PIS, COFINS and percentage values may
''' be left empty.
''' </summary>
Public Function Registro_F200(Optional ByVal IND_OPER As String = "", Optional ByVal UNID_IMOB As String = "", _
Optional ByVal IDENT_EMP As String = "", Optional ByVal DESC_UNID_IMOB As String = "", _
Optional ByVal NUM_CONT As String = "", Optional ByVal CPF_CNPJ_ADQU As String = "", _
Optional ByVal DT_OPER As String = "", Optional ByVal VL_TOT_VEND As String = "", _
Optional ByVal VL_REC_ACUM As String = "", Optional ByVal VL_TOT_REC As String = "", _
Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", _
Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", _
Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", _
Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", _
Optional ByVal PERC_REC_RECEB As String = "", Optional ByVal IND_NAT_EMP As String = "", _
Optional ByVal INF_COMP As String = "") As Boolean Implements SPED_FI.Registro_F200

        Try

            ' Assigning here rather than appending drops whatever line the previous record call
            ' left in Texto.
            Texto = "|F200|"
            ' PadLeft only widens the value: "1" becomes "01", "123" stays "123", and an empty
            ' string becomes "00".
            Texto = Texto & IND_OPER.ToString.PadLeft(2, "0") & "|"

            Texto = Texto & UNID_IMOB.ToString.PadLeft(2, "0") & "|"

            ' These text values are copied unchanged, so they must not contain "|", which would
            ' shift every later field by one.
            Texto = Texto & IDENT_EMP & "|"
            Texto = Texto & DESC_UNID_IMOB & "|"
            Texto = Texto & NUM_CONT & "|"
            Texto = Texto & CPF_CNPJ_ADQU & "|"

            ' DT_OPER is a String, so its text must already be in a form CDate can read as a
            ' date.
            Texto = Texto & Format(CDate(DT_OPER), "ddMMyyyy") & "|"

            ' CDbl then "0.00" gives two decimals: "1234.5" becomes "1234.50" and "7" becomes
            ' "7.00". CDbl and Format both use the current culture's decimal separator.
            Texto = Texto & Format(CDbl(VL_TOT_VEND), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_REC_ACUM), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_TOT_REC), "0.00") & "|"

            Texto = Texto & CstPIS.ToString.PadLeft(2, "0") & "|"
            ' An empty value appends only the separator, leaving a blank field instead of "0.00".
            ' With CstPIS "1", the line ends "|01||" at this point.
            If VL_BC_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            ' The rate is written with two decimals here, unlike the four-decimal per-unit rates
            ' in F510.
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

            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0") & "|"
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

            ' PERC_REC_RECEB follows the same blank-or-two-decimals rule as the tax values above.
            If PERC_REC_RECEB.Length > 0 Then
                Texto = Texto & Format(CDbl(PERC_REC_RECEB), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            ' The last code field is padded the same way as IND_OPER, so an empty IND_NAT_EMP is
            ' written as "00".
            Texto = Texto & IND_NAT_EMP.ToString.PadLeft(2, "0") & "|"

            Texto = Texto & INF_COMP & "|"

            ' GravaArquivo receives the finished line only after every field has converted, so a
            ' failed conversion never produces a partial line through this call.
            GravaArquivo(Arquivo, Texto)
            ' The counter is reached only after GravaArquivo returns, so it counts F200 lines
            ' handed to the writer and not attempted calls.
            ContaF200 += 1
            Return True

        Catch ex As Exception
            ' Err.Number and Err.Description describe the exception just caught. There is no
            ' Return on this path, so the function yields the Boolean default, False, and the
            ' counter is not incremented.
            MsgBox("Erro no sistema Função Registro F200: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
#End Region

#Region "Registro F205 - Custo Incorrido da Unidade Imobiliária"
    ''' <summary>
    ''' Writes the 17 F205 fields. Only the two rates may be empty. Every other amount goes straight
    ''' through CDbl, so it needs numeric text.
    ''' </summary>
    Public Function Registro_F205(Optional ByVal VL_CUS_INC_AC As String = "", Optional ByVal VL_CUS_INC_PER_ESC As String = "", _
Optional ByVal VL_CUS_INC_ACUM As String = "", Optional ByVal VL_EXC_BC_CUS_INC_ACUM As String = "", _
Optional ByVal VL_BC_CUS_INC As String = "", Optional ByVal CstPIS As String = "", _
Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_CRED_PIS_ACUM As String = "", _
Optional ByVal VL_CRED_PIS_DESC_ANT As String = "", Optional ByVal VL_CRED_PIS_DESC As String = "", _
Optional ByVal VL_CRED_PIS_DESC_FUT As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", _
Optional ByVal VL_CRED_COFINS_ACUM As String = "", Optional ByVal VL_CRED_COFINS_DESC_ANT As String = "", _
Optional ByVal VL_CRED_COFINS_DESC As String = "", Optional ByVal VL_CRED_COFINS_DESC_FUT As String = "") As Boolean Implements SPED_FI.Registro_F205

        Try

            Texto = "|F205|"
            ' Each cost value becomes two-decimal text, for example "980" becomes "980.00", and an
            ' empty string throws.
            Texto = Texto & Format(CDbl(VL_CUS_INC_AC), "0.00") & "|"

            Texto = Texto & Format(CDbl(VL_CUS_INC_PER_ESC), "0.00") & "|"

            Texto = Texto & Format(CDbl(VL_CUS_INC_ACUM), "0.00") & "|"

            Texto = Texto & Format(CDbl(VL_EXC_BC_CUS_INC_ACUM), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_CUS_INC), "0.00") & "|"

            Texto = Texto & CstPIS.ToString.PadLeft(2, "0") & "|"
            ' A missing PIS rate leaves a blank field between the CST and the accumulated credit.
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            ' The four PIS credit values are always written with two decimals, so they cannot be
            ' left blank.
            Texto = Texto & Format(CDbl(VL_CRED_PIS_ACUM), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_PIS_DESC_ANT), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_PIS_DESC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_PIS_DESC_FUT), "0.00") & "|"

            ' The COFINS block repeats the PIS block: a padded CST, an optional rate, then four
            ' required credit amounts.
            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0") & "|"
            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            Texto = Texto & Format(CDbl(VL_CRED_COFINS_ACUM), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_COFINS_DESC_ANT), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_COFINS_DESC), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_COFINS_DESC_FUT), "0.00") & "|"

            ' The line goes to the same Arquivo as every other record, and ContaF205 keeps its own
            ' count apart from F200.
            GravaArquivo(Arquivo, Texto)
            ContaF205 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F205: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
#End Region

#Region "Registro F210 - Custo Orçado de Unidade imobiliária Vendida"
    ''' <summary>
    ''' Writes the 10 F210 fields. All amounts except the two rates must convert with CDbl.
    ''' </summary>
    Public Function Registro_F210(Optional ByVal VL_CUS_ORC As String = "", Optional ByVal VL_EXC As String = "", _
Optional ByVal VL_CUS_ORC_AJU As String = "", Optional ByVal VL_BC_CRED As String = "", _
Optional ByVal CstPIS As String = "", Optional ByVal AliquotaPIS As String = "", _
Optional ByVal VL_CRED_PIS_UTIL As String = "", Optional ByVal CstCOFINS As String = "", _
Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_CRED_COFINS_UTIL As String = "") As Boolean Implements SPED_FI.Registro_F210

        Try

            Texto = "|F210|"
            ' The budgeted cost, exclusions, adjusted cost and credit base are each formatted as
            ' two-decimal amounts.
            Texto = Texto & Format(CDbl(VL_CUS_ORC), "0.00") & "|"


            Texto = Texto & Format(CDbl(VL_EXC), "0.00") & "|"


            Texto = Texto & Format(CDbl(VL_CUS_ORC_AJU), "0.00") & "|"


            Texto = Texto & Format(CDbl(VL_BC_CRED), "0.00") & "|"


            Texto = Texto & CstPIS.ToString.PadLeft(2, "0") & "|"
            ' An empty AliquotaPIS gives "||" right after the padded CST.
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If


            ' VL_CRED_PIS_UTIL has no blank branch, so an empty value throws and nothing is
            ' written.
            Texto = Texto & Format(CDbl(VL_CRED_PIS_UTIL), "0.00") & "|"


            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0") & "|"
            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If


            Texto = Texto & Format(CDbl(VL_CRED_COFINS_UTIL), "0.00") & "|"


            ' The write and ContaF210 follow the same success-only order as the other records.
            GravaArquivo(Arquivo, Texto)
            ContaF210 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F210: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
#End Region

#Region "Registro F211 - Processos Referenciados - Custos Incorridos das Atividades Imobiliárias"
    ''' <summary>
    ''' Writes one F211 line. Both values are copied as given. IND_PROC is not zero-padded here,
    ''' as in F509 and F519.
    ''' </summary>
    Public Function Registro_F211(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_F211

        Try

            ' The finished line has the form "|F211|" + NUM_PROC + "|" + IND_PROC + "|", and an
            ' empty argument leaves that field blank.
            Texto = "|F211|"


            Texto = Texto & NUM_PROC & "|"

            Texto = Texto & IND_PROC & "|"


            GravaArquivo(Arquivo, Texto)
            ' Nothing here is converted, so the only step that can fail is the GravaArquivo call.
            ContaF211 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F211: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
#End Region

#Region "Registro F500 - Demais Receitas e Créditos de PIS/PASEP e COFINS, Determinados pelo Regime de Caixa"
    ''' <summary>
    ''' Writes the 15 F500 fields. Unlike F200 and F550, VL_PIS and VL_COFINS have no empty branch
    ''' here, so only the two rates may be blank.
    ''' </summary>
    Public Function Registro_F500(Optional ByVal VL_REC_CAIXA As String = "", Optional ByVal CstPIS As String = "", _
Optional ByVal VL_DESC_PIS As String = "", Optional ByVal VL_BC_PIS As String = "", _
Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", _
Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", _
Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", _
Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", _
Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean Implements SPED_FI.Registro_F500

        Try

            Texto = "|F500|"
            ' VL_REC_CAIXA, the discounts and the bases all need numeric text, and each is written
            ' with two decimals.
            Texto = Texto & Format(CDbl(VL_REC_CAIXA), "0.00") & "|"

            Texto = Texto & CstPIS.ToString.PadLeft(2, "0") & "|"
            Texto = Texto & Format(CDbl(VL_DESC_PIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"

            ' The rate is the only optional PIS value in this record.
            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            ' VL_PIS is always converted, so an empty value stops the record.
            Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"

            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Texto = Texto & Format(CDbl(VL_DESC_COFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"

            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"

            ' COD_MOD is zero-padded like the CST fields: "1" becomes "01" and an empty value
            ' becomes "00".
            Texto = Texto & COD_MOD.ToString.PadLeft(2, "0") & "|"

            ' CFOP, COD_CTA and INFO_COMPL are copied unchanged, and INFO_COMPL closes the line
            ' with its own trailing "|".
            Texto = Texto & CFOP & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & INFO_COMPL & "|"

            GravaArquivo(Arquivo, Texto)
            ' ContaF500 increases only when the whole line was built and written.
            ContaF500 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F500: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
#End Region

#Region "Registro F509 - Processos Referenciados - Demais Receitas e Créditos"
    ''' <summary>
    ''' Writes one F509 line. IND_PROC is copied as given, as in F211.
    ''' </summary>
    Public Function Registro_F509(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_F509

        Try

            Texto = "|F509|"


            ' NUM_PROC is written unchanged, so an empty argument still produces "|F509||...".
            Texto = Texto & NUM_PROC & "|"

            Texto = Texto & IND_PROC & "|"


            GravaArquivo(Arquivo, Texto)
            ' F509 has its own counter, separate from F211 and F519, even though the line layout
            ' is the same.
            ContaF509 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F509: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
#End Region

#Region "Registro F510 - Detalhamento das Demais Receitas e Créditos, Sujeitos à Alíquota Específica da PIS/PASEP e COFINS"
    ''' <summary>
    ''' Writes the 15 F510 fields. No numeric value here has an empty branch, so every amount,
    ''' quantity and per-unit rate must convert with CDbl.
    ''' </summary>
    Public Function Registro_F510(Optional ByVal VL_REC_CAIXA As String = "", Optional ByVal CstPIS As String = "", _
Optional ByVal VL_DESC_PIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", _
Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_PIS As String = "", _
Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", _
Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", _
Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", _
Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean Implements SPED_FI.Registro_F510

        Try

            Texto = "|F510|"
            Texto = Texto & Format(CDbl(VL_REC_CAIXA), "0.00") & "|"
            ' The CST is zero-padded before the discount, matching the order in F500.
            Texto = Texto & CstPIS.ToString.PadLeft(2, "0") & "|"

            Texto = Texto & Format(CDbl(VL_DESC_PIS), "0.00") & "|"

            ' Quantities get three decimals (12.5 is written as 12.500) and per-unit rates four.
            Texto = Texto & Format(CDbl(QUANT_BC_PIS), "0.000") & "|"

            ' A per-unit rate of "0.65" is written as "0.6500", and an empty value throws.
            Texto = Texto & Format(CDbl(AliquotaPIS_QUANT), "0.0000") & "|"

            Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"

            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0") & "|"

            Texto = Texto & Format(CDbl(VL_DESC_COFINS), "0.00") & "|"

            ' The COFINS quantity and rate use the same three- and four-decimal formats as the PIS
            ' ones.
            Texto = Texto & Format(CDbl(QUANT_BC_COFINS), "0.000") & "|"

            Texto = Texto & Format(CDbl(AliquotaCOFINS_QUANT), "0.0000") & "|"


            Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"

            ' COD_MOD gets the same two-character zero padding as in F500 and F550.
            Texto = Texto & COD_MOD.ToString.PadLeft(2, "0") & "|"

            Texto = Texto & CFOP & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & INFO_COMPL & "|"

            GravaArquivo(Arquivo, Texto)
            ' ContaF510 is separate from ContaF500 even though both layouts begin with
            ' VL_REC_CAIXA.
            ContaF510 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F510: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
#End Region

#Region "Registro F519 - Processos Referenciados - Demais Receitas e Créditos 2 (Específico)"
    Public Function Registro_F519(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_F519

        Try

            Texto = "|F519|"


            ' NUM_PROC and IND_PROC are both copied as given, so F519 lines match F211 and F509
            ' apart from the tag.
            Texto = Texto & NUM_PROC & "|"

            Texto = Texto & IND_PROC & "|"


            GravaArquivo(Arquivo, Texto)
            ' Because no field is converted, a failure here can only come from GravaArquivo.
            ContaF519 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F519: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
#End Region

#Region "Registro F525 - Detalhamento das Receitas (Geral) sujeitas à incidência não-cumulativa da contribuição"
    ''' <summary>
    ''' Writes the 10 F525 fields. Only VL_REC and VL_REC_DET are converted, so they are the only
    ''' values that must be numeric text.
    ''' </summary>
    Public Function Registro_F525(Optional ByVal VL_REC As String = "", Optional ByVal IND_REC As String = "", Optional ByVal CnpjCpf As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal COD_ITEM As String = "", Optional ByVal VL_REC_DET As String = "", Optional ByVal CstPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal INFO_COMPL As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_F525

        Try

            Texto = "|F525|"
            Texto = Texto & Format(CDbl(VL_REC), "0.00") & "|"
            ' IND_REC is padded to two characters, so "5" becomes "05".
            Texto = Texto & IND_REC.ToString.PadLeft(2, "0") & "|"
            ' CnpjCpf is written with whatever digits or punctuation the caller passes.
            Texto = Texto & CnpjCpf & "|"
            Texto = Texto & NUM_DOC & "|"
            Texto = Texto & COD_ITEM & "|"
            ' VL_REC_DET follows the same two-decimal rule as VL_REC.
            Texto = Texto & Format(CDbl(VL_REC_DET), "0.00") & "|"
            ' The two CST codes are adjacent here and are each padded separately.
            Texto = Texto & CstPIS.ToString.PadLeft(2, "0") & "|"
            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Texto = Texto & INFO_COMPL & "|"
            Texto = Texto & COD_CTA & "|"

            GravaArquivo(Arquivo, Texto)
            ContaF525 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F525: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
#End Region

#Region "Registro F550 - Detalhamento de Receitas Não Decorrentes de Venda"
    ''' <summary>
    ''' Writes the 15 F550 fields in the same order as F500, but here VL_PIS and VL_COFINS may also
    ''' be blank.
    ''' </summary>
    Public Function Registro_F550(Optional ByVal VL_REC_COMP As String = "", Optional ByVal CstPIS As String = "", _
Optional ByVal VL_DESC_PIS As String = "", Optional ByVal VL_BC_PIS As String = "", _
Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", _
Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", _
Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", _
Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", _
Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean Implements SPED_FI.Registro_F550

        Try

            Texto = "|F550|"
            ' VL_REC_COMP, the discounts and the bases still need numeric text, because they have
            ' no empty branch.
            Texto = Texto & Format(CDbl(VL_REC_COMP), "0.00") & "|"

            Texto = Texto & CstPIS.ToString.PadLeft(2, "0") & "|"
            Texto = Texto & Format(CDbl(VL_DESC_PIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"

            If AliquotaPIS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            ' An empty VL_PIS leaves a blank field before the COFINS CST instead of throwing.
            If VL_PIS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            Texto = Texto & CstCOFINS.ToString.PadLeft(2, "0") & "|"
            Texto = Texto & Format(CDbl(VL_DESC_COFINS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_BC_COFINS), "0.00") & "|"

            If AliquotaCOFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            ' An empty VL_COFINS likewise leaves a blank field before COD_MOD.
            If VL_COFINS.Length > 0 Then
                Texto = Texto & Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto = Texto & "|"
            End If

            Texto = Texto & COD_MOD.ToString.PadLeft(2, "0") & "|"

            Texto = Texto & CFOP & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & INFO_COMPL & "|"

            ' The write and ContaF550 run only after every conversion above has succeeded.
            GravaArquivo(Arquivo, Texto)
            ContaF550 += 1
            Return True

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F550: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
#End Region

End Class
