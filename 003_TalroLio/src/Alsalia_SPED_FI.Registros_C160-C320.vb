' Builds the pipe-delimited text lines for records C160 to C320 of block C, one public method per
' record, each implementing the matching member of SPED_FI. Every method follows the same path: it
' resets the shared Texto field to the record tag between pipes, appends each argument followed by
' a pipe, and then increments that record's Conta counter. Most of the methods hand the finished
' line to GravaArquivo together with Arquivo before counting it. Because Texto is a single field
' shared by every method, one record is built at a time and each call overwrites the previous
' line. Any exception is caught and reported in a MsgBox, so nothing is rethrown to the caller.
Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI

#Region "Bloco C"
    ''' <summary>
    ''' Emits the C160 line with all six values copied verbatim, with no truncation, padding or
    ''' number formatting, so callers must pass text that is already in its final form. An empty
    ''' argument yields an empty field between pipes.
    ''' </summary>
    Public Function Registro_C160(Optional ByVal Participante As String = "", Optional ByVal Placa As String = "", Optional ByVal Volume As String = "", Optional ByVal PesoBruto As String = "", Optional ByVal PesoLiquido As String = "", Optional ByVal Uf As String = "") As Boolean Implements SPED_FI.Registro_C160
        Try
            ' Assigning rather than appending discards whatever the previous record left in the
            ' shared buffer.
            Texto = "|C160|"
            Texto &= Participante & "|"
            Texto &= Placa & "|"
            Texto &= Volume & "|"
            Texto &= PesoBruto & "|"
            Texto &= PesoLiquido & "|"
            Texto &= Uf & "|"
            ' The counter below is incremented only after this write returns, so a failure while
            ' writing leaves ContaC160 unchanged.
            GravaArquivo(Arquivo, Texto)
            ' Counts only lines that reached this point without an exception.
            ContaC160 = (ContaC160 + 1)
        Catch ex As Exception
            ' Err.Number and Err.Description come from the Visual Basic Err object, which is
            ' filled in for the caught exception. The error is shown to the user and swallowed
            ' here.
            MsgBox("Erro no sistema Função Registro C160: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Works like C160, with twelve fields copied verbatim in the order they are appended, ending
    ''' with Uf.
    ''' </summary>
    Public Function Registro_C165(Optional ByVal Participante As String = "", Optional ByVal Placa As String = "", Optional ByVal AutorizaSEFAZ As String = "", Optional ByVal NumPasse As String = "", Optional ByVal Hora As String = "", Optional ByVal Temperatura As String = "", Optional ByVal Volume As String = "", Optional ByVal PesoBruto As String = "", Optional ByVal PesoLiquido As String = "", Optional ByVal Motorista As String = "", Optional ByVal Cpf As String = "", Optional ByVal Uf As String = "") As Boolean Implements SPED_FI.Registro_C165
        Try
            Texto = "|C165|"
            Texto &= Participante & "|"
            Texto &= Placa & "|"
            Texto &= AutorizaSEFAZ & "|"
            Texto &= NumPasse & "|"
            Texto &= Hora & "|"
            Texto &= Temperatura & "|"
            Texto &= Volume & "|"
            Texto &= PesoBruto & "|"
            Texto &= PesoLiquido & "|"
            Texto &= Motorista & "|"
            Texto &= Cpf & "|"
            Texto &= Uf & "|"
            ' ContaC165 is incremented after this call, so a line that fails to write is not
            ' counted.
            GravaArquivo(Arquivo, Texto)
            ContaC165 = (ContaC165 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C165: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' This is the only fully formatted record among the early block C methods: text fields are
    ''' truncated with Mid, and numeric fields are converted with CDbl and then Format. CDbl("")
    ''' throws, so Qde, Valor, Desconto, ValorPIS, BaseCOFINS and ValorCOFINS, whose defaults are
    ''' empty, must always be supplied. Otherwise the catch block reports the error and no line is
    ''' written or counted.
    ''' </summary>
    Public Function Registro_C170(Optional ByVal Item As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Descricao As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal Movimento As String = "0", Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal CodNatureza As String = "", Optional ByVal BaseICMS As String = "0,00", Optional ByVal AliquotaICMS As String = "0,00", Optional ByVal ValorICMS As String = "0,00", Optional ByVal BaseST As String = "0,00", Optional ByVal AliquotaST As String = "0,00", Optional ByVal ValorST As String = "0,00", Optional ByVal ApuracaoIPI As String = "0", Optional ByVal CstIPI As String = "", Optional ByVal Enquadramento As String = "", Optional ByVal BaseIPI As String = "0,00", Optional ByVal AliquotaIPI As String = "0,00", Optional ByVal ValorIPI As String = "0,00", Optional ByVal CstPIS As String = "", Optional ByVal BasePIS As String = "0,00", Optional ByVal AliquotaPIS As String = "0,00", Optional ByVal QdePIS As String = "", Optional ByVal RealPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal QdeCOFINS As String = "", Optional ByVal RealCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CodConta As String = "") As Boolean Implements SPED_FI.Registro_C170
        Try
            ' The check only warns. After the message the record is still built and written, using
            ' the first character of whatever Movimento holds.
            If Movimento <> "" And Movimento <> "0" And Movimento <> "1" Then
                MsgBox("Erro IND. TIPO DE MOVIMENTO DO ITEM BLOCO C170...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
            End If
            Texto = "|C170|"
            ' LpNumero's result is cut to its first three characters. Mid returns shorter strings
            ' unchanged and returns "" for "".
            Texto &= Mid(LpNumero(Item), 1, 3) & "|"
            ' Mid(s, 1, n) keeps at most n characters. For example, a 300-character Descricao is
            ' reduced to its first 255.
            Texto &= Mid(CodProduto, 1, 60) & "|"
            Texto &= Mid(Descricao, 1, 255) & "|"
            ' Format uses the current culture's decimal separator. In a comma culture, a Qde of
            ' "2,5" becomes 2.5 and is written as "2,50000". The pattern has no grouping, so
            ' 1234.5 is written as "1234,50000", not with a thousands separator.
            Texto &= Format(CDbl(Qde), "0.00000") & "|"
            Texto &= Mid(Unidade, 1, 6) & "|"
            Texto &= Format(CDbl(Valor), "0.00") & "|"
            Texto &= Format(CDbl(Desconto), "0.00") & "|"
            ' Only the first character is written. With the default "0", the field is "0".
            Texto &= Mid(Movimento, 1, 1) & "|"
            ' Only the first three characters of CstICMS reach ZeroEsquerda, which is called with
            ' 3.
            Texto &= ZeroEsquerda(Mid(CstICMS, 1, 3), 3) & "|"
            Texto &= Mid(CFOP, 1, 4) & "|"
            Texto &= Mid(CodNatureza, 1, 10) & "|"
            Texto &= Format(CDbl(BaseICMS), "0.00") & "|"
            Texto &= Format(CDbl(AliquotaICMS), "0.00") & "|"
            Texto &= Format(CDbl(ValorICMS), "0.00") & "|"
            Texto &= Format(CDbl(BaseST), "0.00") & "|"
            Texto &= Format(CDbl(AliquotaST), "0.00") & "|"
            Texto &= Format(CDbl(ValorST), "0.00") & "|"
            ' ApuracaoIPI defaults to "0" and is cut to one character. CstIPI and Enquadramento
            ' below are cut to two and three characters.
            Texto &= Mid(ApuracaoIPI, 1, 1) & "|"
            Texto &= Mid(CstIPI, 1, 2) & "|"
            Texto &= Mid(Enquadramento, 1, 3) & "|"
            Texto &= Format(CDbl(BaseIPI), "0.00") & "|"
            Texto &= Format(CDbl(AliquotaIPI), "0.00") & "|"
            Texto &= Format(CDbl(ValorIPI), "0.00") & "|"
            Texto &= Mid(CstPIS, 1, 2) & "|"
            Texto &= Format(CDbl(BasePIS), "0.00") & "|"
            ' The PIS rate uses four decimal places, while the base above uses two. For example,
            ' 1,65 is written as "1,6500".
            Texto &= Format(CDbl(AliquotaPIS), "0.0000") & "|"
            ' An empty QdePIS is written as an empty field rather than being passed to CDbl, which
            ' would throw on "".
            If QdePIS <> "" Then
                Texto &= Format(CDbl(QdePIS), "0.000") & "|"
            Else
                ' Appending just the separator closes an empty field, so the following fields keep
                ' their positions.
                Texto &= "|"
            End If
            ' Unlike QdePIS, an empty RealPIS is written as a zero with four decimals instead of
            ' an empty field.
            If RealPIS <> "" Then
                Texto &= Format(CDbl(RealPIS), "0.0000") & "|"
            Else
                ' This literal uses a comma, so it matches what Format would produce only under a
                ' culture whose decimal separator is a comma.
                Texto &= "0,0000" & "|"
            End If
            ' No empty-string guard here: a ValorPIS of "" throws, and the whole line is dropped.
            Texto &= Format(CDbl(ValorPIS), "0.00") & "|"
            Texto &= Mid(CstCOFINS, 1, 2) & "|"
            Texto &= Format(CDbl(BaseCOFINS), "0.00") & "|"
            ' An empty COFINS rate gives an empty field. A non-empty one is formatted to four
            ' decimals, like the PIS rate.
            If AliquotaCOFINS <> "" Then
                Texto &= Format(CDbl(AliquotaCOFINS), "0.0000") & "|"
            Else
                Texto &= "|"
            End If
            ' Same rule as QdePIS: an empty value gives an empty field, and anything else is
            ' written with three decimals.
            If QdeCOFINS <> "" Then
                Texto &= Format(CDbl(QdeCOFINS), "0.000") & "|"
            Else
                Texto &= "|"
            End If
            ' An empty RealCOFINS falls back to the literal zero, mirroring RealPIS.
            If RealCOFINS <> "" Then
                Texto &= Format(CDbl(RealCOFINS), "0.0000") & "|"
            Else
                Texto &= "0,0000" & "|"
            End If
            Texto &= Format(CDbl(ValorCOFINS), "0.00") & "|"
            ' CodConta is appended untouched, without truncation.
            Texto &= CodConta & "|"
            ' Written and counted only if every CDbl conversion above succeeded.
            GravaArquivo(Arquivo, Texto)
            ContaC170 = (ContaC170 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C170: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Builds the C171 line from Tanque and Qde verbatim, then increments ContaC171.
    ''' </summary>
    Public Function Registro_C171(Optional ByVal Tanque As String = "", Optional ByVal Qde As String = "") As Boolean Implements SPED_FI.Registro_C171
        Try
            ' The line stays in Texto after the method returns and is replaced by the next
            ' record's assignment.
            Texto = "|C171|"
            Texto &= Tanque & "|"
            Texto &= Qde & "|"

            ContaC171 = (ContaC171 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C171: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' C172 copies its three ISSQN values verbatim into the line, writes it and counts it.
    ''' </summary>
    Public Function Registro_C172(Optional ByVal BaseISSQN As String = "", Optional ByVal AliquotaISSQN As String = "", Optional ByVal ValorISSQN As String = "") As Boolean Implements SPED_FI.Registro_C172
        Try
            Texto = "|C172|"
            Texto &= BaseISSQN & "|"
            Texto &= AliquotaISSQN & "|"
            Texto &= ValorISSQN & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC172 = (ContaC172 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C171: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Builds the C173 line from seven values copied in argument order, then increments ContaC173.
    ''' </summary>
    Public Function Registro_C173(Optional ByVal Lote As String = "", Optional ByVal Qde As String = "", Optional ByVal Fabricacao As String = "", Optional ByVal Validade As String = "", Optional ByVal Indicador As String = "", Optional ByVal Tipo As String = "", Optional ByVal Valor As String = "") As Boolean Implements SPED_FI.Registro_C173
        Try
            Texto = "|C173|"
            Texto &= Lote & "|"
            Texto &= Qde & "|"
            Texto &= Fabricacao & "|"
            Texto &= Validade & "|"
            Texto &= Indicador & "|"
            Texto &= Tipo & "|"
            Texto &= Valor & "|"

            ContaC173 = (ContaC173 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C173: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Builds the C174 line from Indicador, Serie and Descricao verbatim and increments ContaC174.
    ''' </summary>
    Public Function Registro_C174(Optional ByVal Indicador As String = "", Optional ByVal Serie As String = "", Optional ByVal Descricao As String = "") As Boolean Implements SPED_FI.Registro_C174
        Try
            Texto = "|C174|"
            Texto &= Indicador & "|"
            Texto &= Serie & "|"
            Texto &= Descricao & "|"

            ContaC174 = (ContaC174 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C174: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Builds the C175 line from four verbatim values and increments ContaC175.
    ''' </summary>
    Public Function Registro_C175(Optional ByVal Indicador As String = "", Optional ByVal Cnpj As String = "", Optional ByVal Uf As String = "", Optional ByVal Chassi As String = "") As Boolean Implements SPED_FI.Registro_C175
        Try
            Texto = "|C175|"
            Texto &= Indicador & "|"
            Texto &= Cnpj & "|"
            Texto &= Uf & "|"
            Texto &= Chassi & "|"

            ContaC175 = (ContaC175 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C175: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' C176 copies eight values verbatim, writes the line with GravaArquivo and then increments
    ''' ContaC176.
    ''' </summary>
    Public Function Registro_C176(Optional ByVal Modelo As String = "", Optional ByVal Documento As String = "", Optional ByVal Serie As String = "", Optional ByVal Entrada As String = "", Optional ByVal Participante As String = "", Optional ByVal Qde As String = "", Optional ByVal Valor As String = "", Optional ByVal BaseST As String = "") As Boolean Implements SPED_FI.Registro_C176
        Try
            Texto = "|C176|"
            Texto &= Modelo & "|"
            Texto &= Documento & "|"
            Texto &= Serie & "|"
            Texto &= Entrada & "|"
            Texto &= Participante & "|"
            Texto &= Qde & "|"
            Texto &= Valor & "|"
            Texto &= BaseST & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC176 = (ContaC176 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C176: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Builds the C177 line from Selo and Qde verbatim and increments ContaC177.
    ''' </summary>
    Public Function Registro_C177(Optional ByVal Selo As String = "", Optional ByVal Qde As String = "") As Boolean Implements SPED_FI.Registro_C177
        Try
            Texto = "|C177|"
            Texto &= Selo & "|"
            Texto &= Qde & "|"

            ContaC177 = (ContaC177 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C177: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Builds the C178 line from three verbatim values and increments ContaC178.
    ''' </summary>
    Public Function Registro_C178(Optional ByVal Enquadramento As String = "", Optional ByVal Valor As String = "", Optional ByVal Qde As String = "") As Boolean Implements SPED_FI.Registro_C178
        Try
            Texto = "|C178|"
            Texto &= Enquadramento & "|"
            Texto &= Valor & "|"
            Texto &= Qde & "|"

            ContaC178 = (ContaC178 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro c178: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Builds the C179 line from five verbatim values and increments ContaC179.
    ''' </summary>
    Public Function Registro_C179(Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal ComplementarST As String = "", Optional ByVal BaseRetencao As String = "", Optional ByVal ValorRetencao As String = "") As Boolean Implements SPED_FI.Registro_C179
        Try
            Texto = "|C179|"
            Texto &= BaseST & "|"
            Texto &= ValorST & "|"
            Texto &= ComplementarST & "|"
            Texto &= BaseRetencao & "|"
            Texto &= ValorRetencao & "|"

            ContaC179 = (ContaC179 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro c179: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' All numeric fields go through CDbl, and every one of them defaults to "". So AliquotaICMS,
    ''' Operacao, BaseICMS, ValorICMS, BaseST, ValorST, ReduzICMS and ValorIPI must all be supplied,
    ''' or the exception is reported and no line is written.
    ''' </summary>
    Public Function Registro_C190(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal ValorIPI As String = "", Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_C190
        Try
            Texto = "|C190|"
            ' The CST handling matches C170: the first three characters are passed to ZeroEsquerda
            ' with 3.
            Texto &= ZeroEsquerda(Mid(CstICMS, 1, 3), 3) & "|"
            ' LpNumero's result is cut to four characters, the same width C170 uses for its CFOP.
            Texto &= Mid(LpNumero(CFOP), 1, 4) & "|"
            ' Each amount is written with two decimals in the current culture. For example, 18
            ' becomes "18,00" under a comma-decimal culture.
            Texto &= Format(CDbl(AliquotaICMS), "0.00") & "|"
            Texto &= Format(CDbl(Operacao), "0.00") & "|"
            Texto &= Format(CDbl(BaseICMS), "0.00") & "|"
            Texto &= Format(CDbl(ValorICMS), "0.00") & "|"
            Texto &= Format(CDbl(BaseST), "0.00") & "|"
            Texto &= Format(CDbl(ValorST), "0.00") & "|"
            Texto &= Format(CDbl(ReduzICMS), "0.00") & "|"
            Texto &= Format(CDbl(ValorIPI), "0.00") & "|"
            ' Observacao is the last field and is copied without truncation.
            Texto &= Observacao & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC190 = (ContaC190 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C190: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Writes a two-field line, Codigo and Observacao, both verbatim, and counts it in ContaC195.
    ''' </summary>
    Public Function Registro_C195(Optional ByVal Codigo As String = "", Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_C195
        Try
            Texto = "|C195|"
            Texto &= Codigo & "|"
            Texto &= Observacao & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC195 = (ContaC195 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C191: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' C197 copies its seven values verbatim, including the numeric ones, so callers format the
    ''' amounts themselves. It then writes the line and counts it.
    ''' </summary>
    Public Function Registro_C197(Optional ByVal Ajuste As String = "", Optional ByVal Descricao As String = "", Optional ByVal CodProduto As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal Outros As String = "") As Boolean Implements SPED_FI.Registro_C197
        Try
            Texto = "|C197|"
            Texto &= Ajuste & "|"
            Texto &= Descricao & "|"
            Texto &= CodProduto & "|"
            Texto &= BaseICMS & "|"
            Texto &= AliquotaICMS & "|"
            Texto &= ValorICMS & "|"
            Texto &= Outros & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC197 = (ContaC197 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C197: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Builds the C300 line from ten values copied verbatim, including the dates and amounts, then
    ''' writes it and counts it.
    ''' </summary>
    Public Function Registro_C300(Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal DocInicio As String = "", Optional ByVal DocFim As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Valor As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CodConta As String = "") As Boolean Implements SPED_FI.Registro_C300
        Try
            Texto = "|C300|"
            Texto &= Modelo & "|"
            Texto &= Serie & "|"
            Texto &= SubSerie & "|"
            Texto &= DocInicio & "|"
            Texto &= DocFim & "|"
            Texto &= DtEmissao & "|"
            Texto &= Valor & "|"
            Texto &= ValorPIS & "|"
            Texto &= ValorCOFINS & "|"
            Texto &= CodConta & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC300 = (ContaC300 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C300: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' The shortest record: the tag plus a single Documento field, written and counted.
    ''' </summary>
    Public Function Registro_C310(Optional ByVal Documento As String = "") As Boolean Implements SPED_FI.Registro_C310
        Try
            Texto = "|C310|"
            Texto &= Documento & "|"
            GravaArquivo(Arquivo, Texto)
            ContaC310 = (ContaC310 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C310: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Unlike C190, every value here is copied verbatim, with no CST or CFOP truncation and no
    ''' decimal formatting, so callers control the exact text of each field.
    ''' </summary>
    Public Function Registro_C320(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal Observacao As String = "") As Boolean Implements SPED_FI.Registro_C320
        Try
            Texto = "|C320|"
            Texto &= CstICMS & "|"
            Texto &= CFOP & "|"
            Texto &= AliquotaICMS & "|"
            Texto &= Operacao & "|"
            Texto &= BaseICMS & "|"
            Texto &= ValorICMS & "|"
            Texto &= ReduzICMS & "|"
            Texto &= Observacao & "|"
            ' As in the other methods, ContaC320 is incremented only after the write returns
            ' without an exception.
            GravaArquivo(Arquivo, Texto)
            ContaC320 = (ContaC320 + 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro C320: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

#End Region

End Class
