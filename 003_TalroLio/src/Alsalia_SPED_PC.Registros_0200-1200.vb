' Builds the pipe-delimited lines for the SPED_PC records 0200 to 0600, the Bloco 0 closing 0990
' line, and the Bloco 1 records 1001 to 1200. Each record function except Registro_0990 follows
' the same steps. It restarts the class-level Texto with "|code|", appends each argument followed
' by "|", passes Texto and Arquivo to GravaArquivo, and only then adds one to that record's own
' counter, so a call that fails before the write is never counted. Registro_0990 reads the Bloco 0
' counters, so it gives a full line total only after every Bloco 0 record has been emitted. An
' exception never reaches the caller: it is shown in a MsgBox and the function yields False.
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

#Region "Bloco 0"

#Region "Funções do Registro 0200 - Tabela de Identificação do Item (Produtos e Serviços)"
    ''' <summary>
    ''' Mid cuts each fixed-width text field. It returns the whole string when it is shorter than
    ''' the limit, so short or blank values pass through unchanged. A 70-character Codigo, for
    ''' example, is written as its first 60 characters.
    ''' </summary>
    Public Function Registro_0200(Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "", Optional ByVal CodigoBarra As String = "", Optional ByVal CodigoAnterior As String = "", Optional ByVal UnidadeMedida As String = "", Optional ByVal TipoItem As String = "00", Optional ByVal NCM As String = "", Optional ByVal ExTipi As String = "", Optional ByVal CodGenero As String = "", Optional ByVal CodigoServico As String = "", Optional ByVal AliquotaICMS As String = "") As Boolean Implements SPED_PC.Registro_0200
        Try

            ' Texto is overwritten at the start of every record function, so nothing from the
            ' previous record's line can leak into this one.
            Texto = "|0200|"
            Texto = Texto & Mid(Codigo, 1, 60) & "|" 'COD_ITEM
            Texto = Texto & Mid(Descricao, 1, 255) & "|" 'DESCR_ITEM
            Texto = Texto & Mid(CodigoBarra, 1, 255) & "|" 'COD_BARRA
            Texto = Texto & Mid(CodigoAnterior, 1, 60) & "|" 'COD_ANT_ITEM
            Texto = Texto & Mid(UnidadeMedida, 1, 6) & "|" 'UNID_INV
            ' The two-character cut applies to what LpNumero returns, not to the raw TipoItem,
            ' whose default is "00".
            Texto = Texto & Mid(LpNumero(TipoItem), 1, 2) & "|" '  TIPO_ITEM
            Texto = Texto & Mid(NCM, 1, 8) & "|" 'COD_NCM
            Texto = Texto & Mid(ExTipi, 1, 3) & "|" 'EX_IPI
            ' Unlike TIPO_ITEM, these three LpNumero results are written without any length cut.
            Texto = Texto & LpNumero(CodGenero) & "|" 'COD_GEN
            Texto = Texto & LpNumero(CodigoServico) & "|" 'COD_LIST
            Texto = Texto & LpNumero(AliquotaICMS) & "|" 'ALIQ_ICMS
            GravaArquivo(Arquivo, Texto)
            ' The counter rises only after GravaArquivo returns without error, which keeps the
            ' 0990 total in step with the lines handed to it.
            Conta0200 = Conta0200 + 1
            Return True
        Catch ex As Exception
            ' In VB, Err is filled from the exception caught here, so Err.Number and
            ' Err.Description describe that exception.
            MsgBox("Erro no sistema Função Registro 0200: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
            Return False
        End Try
    End Function
#End Region

#Region "Funções do Registro 0205 - Alteração do Item"
    ''' <summary>
    ''' No field here is cut, checked or formatted. Dates and texts are written exactly as passed,
    ''' so the caller must supply them already in file form.
    ''' </summary>
    Public Function Registro_0205(Optional ByVal DescricaoItem As String = "", Optional ByVal DtInicio As String = "", Optional ByVal DtFinal As String = "", Optional ByVal CodigoAnterior As String = "") As Boolean Implements SPED_PC.Registro_0205

        Try

            Texto = "|0205|"
            Texto = Texto & DescricaoItem & "|"
            Texto = Texto & DtInicio & "|"
            Texto = Texto & DtFinal & "|"
            Texto = Texto & CodigoAnterior & "|"
            GravaArquivo(Arquivo, Texto)
            Conta0205 = Conta0205 + 1
            Return True
        Catch ex As Exception
            ' Leaving this Catch without a Return yields the Boolean default False, the same
            ' result as the explicit Return False in Registro_0200.
            MsgBox("Erro no sistema Função Registro 0205: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

#End Region

#Region "Funções do Registro 0206 - Código de Produto Conforme Tabela ANP (Combustíveis)"
    Public Function Registro_0206(Optional ByVal CodigoCombustivelANP As String = "") As Boolean Implements SPED_PC.Registro_0206
        Try

            Texto = "|0206|"
            ' An empty CodigoCombustivelANP still produces the line |0206|| and is still counted.
            Texto = Texto & CodigoCombustivelANP & "|"
            GravaArquivo(Arquivo, Texto)
            Conta0206 = Conta0206 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0206: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 0208"
    ''' <summary>
    ''' Indicador defaults to "01". Like Grupo and Marca, it is written without any check.
    ''' </summary>
    Public Function Registro_0208(Optional ByVal Indicador As String = "01", Optional ByVal Grupo As String = "", Optional ByVal Marca As String = "") As Boolean Implements SPED_PC.Registro_0208
        Try

            Texto = "|0208|"
            Texto = Texto & Indicador & "|"
            Texto = Texto & Grupo & "|"
            Texto = Texto & Marca & "|"
            GravaArquivo(Arquivo, Texto)
            Conta0208 = Conta0208 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0208: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 0400"
    Public Function Registro_0400(Optional ByVal CodNatureza As String = "", Optional ByVal Natureza As String = "") As Boolean Implements SPED_PC.Registro_0400
        Try

            ' Calling with no arguments writes |0400||| and still raises Conta0400.
            Texto = "|0400|"
            Texto = Texto & CodNatureza & "|" '  COD_NAT
            Texto = Texto & Natureza & "|" '  DESCR_NAT
            GravaArquivo(Arquivo, Texto)
            Conta0400 = Conta0400 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0400: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 0450 - Tabela de Informação Complementar"
    Public Function Registro_0450(Optional ByVal CodInformacao As String = "", Optional ByVal Informacao As String = "") As Boolean Implements SPED_PC.Registro_0450

        Try

            Texto = "|0450|"
            ' COD_INF and INF_COMP are copied raw, so a "|" inside Informacao would split the
            ' field in the output line.
            Texto = Texto & CodInformacao & "|" 'COD_INF
            Texto = Texto & Informacao & "|" 'INF_COMP
            GravaArquivo(Arquivo, Texto)
            Conta0450 = Conta0450 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0450: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 0500 - Plano de Contas Contábeis"
    Public Function Registro_0500(Optional ByVal DtInclusaoAlteracao As String = "", Optional ByVal CodNatureza As String = "", Optional ByVal IndicaTpConta As String = "", Optional ByVal NivelConta As String = "", Optional ByVal CodConta As String = "", Optional ByVal NomeConta As String = "") As Boolean Implements SPED_PC.Registro_0500

        Try

            ' DtInclusaoAlteracao is not passed through DataSPED or Format, unlike the Bloco 1
            ' dates, so it must arrive already formatted.
            Texto = "|0500|"
            Texto = Texto & DtInclusaoAlteracao & "|" 'DT_ALT
            Texto = Texto & CodNatureza & "|" 'COD_NAT_CC
            Texto = Texto & IndicaTpConta & "|" '  IND_CTA
            Texto = Texto & NivelConta & "|" '  NIVEL
            Texto = Texto & CodConta & "|" 'COD_CTA
            Texto = Texto & NomeConta & "|" 'NOME_CTA
            GravaArquivo(Arquivo, Texto)
            Conta0500 = Conta0500 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0500: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 0600 - Centro de Custos"
    Public Function Registro_0600(Optional ByVal DtInclusaoAlteracao As String = "", Optional ByVal CodigoCentroCusto As String = "", Optional ByVal NomeCentroCusto As String = "") As Boolean Implements SPED_PC.Registro_0600
        Try

            Texto = "|0600|"
            ' As in Registro_0500, DT_ALT is written as given, with no date parsing.
            Texto = Texto & DtInclusaoAlteracao & "|" 'DT_ALT
            Texto = Texto & CodigoCentroCusto & "|" 'COD_CCUS
            Texto = Texto & NomeCentroCusto & "|" 'CCUS
            GravaArquivo(Arquivo, Texto)
            Conta0600 = Conta0600 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0600: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 0990 - Encerramento do Bloco 0"
    Public Function Registro_0990() As Boolean Implements SPED_PC.Registro_0990
        ' obs: A contagem do registro 0990 dever ser feita por último 
        Try

            Texto = "|0990|"
            ' Conta0990 is raised before the sum so that the closing line counts itself. If the
            ' other listed counters add up to 12, QTD_LIN_0 is written as 13.
            Conta0990 = Conta0990 + 1
            ' In VB, + binds tighter than &, so the whole sum is evaluated first and only its
            ' result is appended to Texto.
            Texto = Texto & Conta0000 + Conta0001 + Conta0100 + Conta0110 + Conta0111 + Conta0120 + Conta0140 + Conta0145 + Conta0150 + Conta0190 + Conta0200 + Conta0205 + Conta0206 + Conta0208 + Conta0400 + Conta0450 + Conta0500 + Conta0600 + Conta0990 & "|" '  QTD_LIN_0
            ' Unlike the other record functions, nothing is counted after the write, because the
            ' line was already counted at the Conta0990 step above.
            GravaArquivo(Arquivo, Texto)
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 0990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#End Region

#Region "Bloco 1"

#Region "Funções do Registro 1001 - Abertura"
    ''' <summary>
    ''' Only "0" or "1" is accepted; any other value shows a warning and writes nothing. The default is "0".
    ''' </summary>
    Public Function Registro_1001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_PC.Registro_1001
        Try
            ' On an invalid value the warning is shown and the method returns without writing.
            If Movimento <> "0" And Movimento <> "1" Then
                MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & _
                vbCr & vbCr & "Você deverá informar o campo corretamente.", _
                MsgBoxStyle.Critical, "TalroLio")
                Return False
            End If
            ' Only "0" or "1" gets this far, so the field always holds one of those two
            ' characters.
            Texto = "|1001|"
            Texto = Texto & Movimento & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1001 = Conta1001 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 1010 - Processos Judiciais"
    Public Function Registro_1010(Optional ByVal NUM_PROC As String = "", Optional ByVal ID_SEC_JUD As String = "", Optional ByVal ID_VARA As String = "", Optional ByVal IND_NAT_ACAO As String = "", Optional ByVal DESC_DEC_JUD As String = "", Optional ByVal DT_SENT_JUD As String = "") As Boolean Implements SPED_PC.Registro_1010
        Try
            Texto = "|1010|"
            ' Every field except DT_SENT_JUD is copied exactly as given.
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & ID_SEC_JUD & "|"
            Texto = Texto & ID_VARA & "|"
            Texto = Texto & IND_NAT_ACAO & "|"
            Texto = Texto & DESC_DEC_JUD & "|"
            ' A non-empty date is parsed by CDate using the current culture and rewritten as day,
            ' month and four-digit year with no separators. An unparseable value throws, so the
            ' Catch reports it and the line is neither written nor counted. An empty value leaves
            ' the field blank.
            If DT_SENT_JUD.Length > 0 Then Texto = Texto & Format(CDate(DT_SENT_JUD), "ddMMyyyy") & "|" Else Texto = Texto & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1010 = Conta1010 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1010: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 1020 - Processos Administrativos"
    Public Function Registro_1020(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_NAT_ACAO As String = "", Optional ByVal DT_DEC_ADM As String = "") As Boolean Implements SPED_PC.Registro_1020
        Try
            Texto = "|1020|"
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & IND_NAT_ACAO & "|"
            ' DT_DEC_ADM always goes to DataSPED with the "ddMMyyyy" pattern and has no empty
            ' check here, so how a blank date is handled depends on DataSPED.
            Texto = Texto & DataSPED(DT_DEC_ADM, "ddMMyyyy") & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1020 = Conta1020 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1020: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 1100 - Detalhamento das Contribuições"
    Public Function Registro_1100(Optional ByVal PER_APU_CRED As String = "", Optional ByVal ORIG_CRED As String = "", Optional ByVal CNPJ_SUC As String = "", Optional ByVal COD_CRED As String = "", Optional ByVal VL_CRED_APU As String = "", Optional ByVal VL_CRED_EXT_APU As String = "", Optional ByVal VL_TOT_CRED_APU As String = "", Optional ByVal VL_CRED_DESC_PA_ANT As String = "", Optional ByVal VL_CRED_PER_PA_ANT As String = "", Optional ByVal VL_CRED_DCOMP_PA_ANT As String = "", Optional ByVal SD_CRED_DISP_EFD As String = "", Optional ByVal VL_CRED_DESC_EFD As String = "", Optional ByVal VL_CRED_PER_EFD As String = "", Optional ByVal VL_CRED_DCOMP_EDF As String = "", Optional ByVal VL_CRED_TRANS As String = "", Optional ByVal VL_CRED_OUT As String = "", Optional ByVal SLD_CRED_FIM As String = "") As Boolean Implements SPED_PC.Registro_1100
        Try
            Texto = "|1100|"
            ' PER_APU_CRED, ORIG_CRED, CNPJ_SUC and COD_CRED are written raw. Three kinds of value
            ' field follow. VL_CRED_APU, VL_TOT_CRED_APU, VL_CRED_DESC_PA_ANT and SD_CRED_DISP_EFD
            ' go straight to CDbl, so an empty or non-numeric value throws and the whole line is
            ' dropped. The fields guarded by Length print an empty field when blank. SLD_CRED_FIM
            ' is written as given.
            Texto = Texto & PER_APU_CRED & "|"
            Texto = Texto & ORIG_CRED & "|"
            Texto = Texto & CNPJ_SUC & "|"
            Texto = Texto & COD_CRED & "|"
            ' Format with "0.00" rounds to two decimals and uses the current culture's decimal
            ' separator. For example, 1234.567 becomes 1234.57 and 5 becomes 5.00.
            Texto = Texto & Format(CDbl(VL_CRED_APU), "0.00") & "|"
            If VL_CRED_EXT_APU.Length > 0 Then Texto = Texto & Format(CDbl(VL_CRED_EXT_APU), "0.00") & "|" Else Texto = Texto & "|"
            Texto = Texto & Format(CDbl(VL_TOT_CRED_APU), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_CRED_DESC_PA_ANT), "0.00") & "|"
            If VL_CRED_PER_PA_ANT.Length > 0 Then Texto = Texto & Format(CDbl(VL_CRED_PER_PA_ANT), "0.00") & "|" Else Texto = Texto & "|"
            If VL_CRED_DCOMP_PA_ANT.Length > 0 Then Texto = Texto & Format(CDbl(VL_CRED_DCOMP_PA_ANT), "0.00") & "|" Else Texto = Texto & "|"
            Texto = Texto & Format(CDbl(SD_CRED_DISP_EFD), "0.00") & "|"
            If VL_CRED_DESC_EFD.Length > 0 Then Texto = Texto & Format(CDbl(VL_CRED_DESC_EFD), "0.00") & "|" Else Texto = Texto & "|"
            If VL_CRED_PER_EFD.Length > 0 Then Texto = Texto & Format(CDbl(VL_CRED_PER_EFD), "0.00") & "|" Else Texto = Texto & "|"
            If VL_CRED_DCOMP_EDF.Length > 0 Then Texto = Texto & Format(CDbl(VL_CRED_DCOMP_EDF), "0.00") & "|" Else Texto = Texto & "|"
            If VL_CRED_TRANS.Length > 0 Then Texto = Texto & Format(CDbl(VL_CRED_TRANS), "0.00") & "|" Else Texto = Texto & "|"
            If VL_CRED_OUT.Length > 0 Then Texto = Texto & Format(CDbl(VL_CRED_OUT), "0.00") & "|" Else Texto = Texto & "|"
            ' SLD_CRED_FIM is the only value in this record written without CDbl and Format, so
            ' its decimals and separator are whatever the caller passes.
            Texto = Texto & SLD_CRED_FIM & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1100 = Conta1100 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1100: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 1101 - Detalhamento Documento de Créditos"
    Public Function Registro_1101(Optional ByVal COD_PART As String = "", Optional ByVal COD_ITEM As String = "", _
                                   Optional ByVal COD_MOD As String = "", Optional ByVal SER As String = "", _
                                   Optional ByVal SUB_SER As String = "", Optional ByVal NUM_DOC As String = "", _
                                   Optional ByVal DT_OPER As String = "", Optional ByVal CHV_NFE As String = "", _
                                   Optional ByVal VL_OPER As String = "", Optional ByVal CFOP As String = "", _
                                   Optional ByVal NAT_BC_CRED As String = "", Optional ByVal IND_ORIG_CRED As String = "", _
                                   Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", _
                                   Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", _
                                   Optional ByVal COD_CTA As String = "", Optional ByVal COD_CCUS As String = "", _
                                   Optional ByVal DESC_COMPL As String = "", Optional ByVal PER_ESCRIT As String = "", _
                                   Optional ByVal CNPJ As String = "") As Boolean Implements SPED_PC.Registro_1101
        Try
            Texto = "|1101|"
            Texto = Texto & COD_PART & "|"
            Texto = Texto & COD_ITEM & "|"
            Texto = Texto & COD_MOD & "|"
            Texto = Texto & SER & "|"
            Texto = Texto & SUB_SER & "|"
            Texto = Texto & NUM_DOC & "|"
            ' DT_OPER goes through DataSPED with the same pattern string that Registro_1020 uses.
            Texto = Texto & DataSPED(DT_OPER, "ddMMyyyy") & "|"
            Texto = Texto & CHV_NFE & "|"
            ' VL_OPER, VL_BC_PIS, AliquotaPIS and VL_PIS each pass through CDbl with no blank
            ' check, so each must be numeric. One empty value makes the record neither written nor
            ' counted.
            Texto = Texto & Format(CDbl(VL_OPER), "0.00") & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & NAT_BC_CRED & "|"
            Texto = Texto & IND_ORIG_CRED & "|"
            ' PadLeft only adds leading zeros up to a width of two. For example, "1" becomes "01",
            ' while "50" and longer codes stay unchanged.
            Texto = Texto & CstPIS.ToString.PadLeft(2, "0"c) & "|"
            Texto = Texto & Format(CDbl(VL_BC_PIS), "0.00") & "|"
            ' The rate gets the same two-decimal format as the amounts. So 1.65 stays 1.65, but
            ' 0.7654 is rounded to 0.77.
            Texto = Texto & Format(CDbl(AliquotaPIS), "0.00") & "|"
            Texto = Texto & Format(CDbl(VL_PIS), "0.00") & "|"
            Texto = Texto & COD_CTA & "|"
            Texto = Texto & COD_CCUS & "|"
            Texto = Texto & DESC_COMPL & "|"
            Texto = Texto & PER_ESCRIT & "|"
            ' CNPJ is passed through LpNumero first, and the result is capped at 14 characters.
            Texto = Texto & Mid(LpNumero(CNPJ), 1, 14) & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1101 = Conta1101 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1101: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 1102 - Detalhamento Equiparação Exportador"
    Public Function Registro_1102(Optional ByVal VL_CRED_PIS_TRIB_MI As String = "", Optional ByVal VL_CRED_PIS_NT_MI As String = "", Optional ByVal VL_CRED_PIS_EXP As String = "") As Boolean Implements SPED_PC.Registro_1102
        Try
            Texto = "|1102|"
            ' These three amounts skip the CDbl and Format treatment that the other Bloco 1 value
            ' fields get, so they appear in whatever decimal form the caller supplies.
            Texto = Texto & VL_CRED_PIS_TRIB_MI & "|"
            Texto = Texto & VL_CRED_PIS_NT_MI & "|"
            Texto = Texto & VL_CRED_PIS_EXP & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1102 = Conta1102 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1102: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Funções do Registro 1200 - Controle de Crtédito Acumulada (PIS/PASEP)"
    Public Function Registro_1200(Optional ByVal PER_APUR_ANT As String = "", Optional ByVal NAT_CONT_REC As String = "", Optional ByVal VL_CONT_APUR As String = "", Optional ByVal VL_CRED_PIS_DESC As String = "", Optional ByVal VL_CONT_DEV As String = "", Optional ByVal VL_OUT_DED As String = "", Optional ByVal VL_CONT_EXT As String = "", Optional ByVal VL_MUL As String = "", Optional ByVal VL_JUR As String = "", Optional ByVal DT_RECOL As String = "") As Boolean Implements SPED_PC.Registro_1200
        Try
            Texto = "|1200|"
            Texto = Texto & PER_APUR_ANT & "|" 'PER_APUR_ANT
            Texto = Texto & NAT_CONT_REC & "|" 'NAT_CONT_REC
            ' The five amounts from VL_CONT_APUR to VL_CONT_EXT must be numeric. VL_MUL, VL_JUR
            ' and DT_RECOL may be blank and then print an empty field.
            Texto = Texto & Format(CDbl(VL_CONT_APUR), "0.00") & "|" 'VL_CONT_APUR
            Texto = Texto & Format(CDbl(VL_CRED_PIS_DESC), "0.00") & "|" 'VL_CRED_PIS_DESC
            Texto = Texto & Format(CDbl(VL_CONT_DEV), "0.00") & "|" 'VL_CONT_DEV
            Texto = Texto & Format(CDbl(VL_OUT_DED), "0.00") & "|" 'VL_OUT_DED
            Texto = Texto & Format(CDbl(VL_CONT_EXT), "0.00") & "|" 'VL_CONT_EXT
            If VL_MUL.Length > 0 Then Texto = Texto & Format(CDbl(VL_MUL), "0.00") & "|" Else Texto = Texto & "|" 'VL_MUL
            If VL_JUR.Length > 0 Then Texto = Texto & Format(CDbl(VL_JUR), "0.00") & "|" Else Texto = Texto & "|" 'VL_JUR
            ' DT_RECOL is parsed with CDate and formatted inline, as DT_SENT_JUD is in
            ' Registro_1010, rather than through DataSPED. A date text CDate cannot read sends
            ' control to the Catch.
            If DT_RECOL.Length > 0 Then Texto = Texto & Format(CDate(DT_RECOL), "ddMMyyyy") & "|" Else Texto = Texto & "|" 'DT_RECOL
            GravaArquivo(Arquivo, Texto)
            ' Conta1200 rises only when every conversion above succeeded and the write returned.
            Conta1200 = Conta1200 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1200: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#End Region

End Class
