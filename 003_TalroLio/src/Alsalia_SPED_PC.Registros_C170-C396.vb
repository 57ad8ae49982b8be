' Builds pipe-delimited text lines for the C170 through C396 records and passes each one to
' GravaArquivo together with Arquivo. Every method shares the Texto buffer, and each record type
' has its own Conta counter. Each method resets Texto to its record tag, appends fields each
' followed by a pipe, writes the line and only then increments its counter, so a counter moves
' only when the write call returned without throwing. Any exception is caught inside the method
' and shown in a message box, and the function then returns False, its default value.
' Registro_C170 validates, truncates and reformats its inputs, while the other methods mostly copy
' their strings as given.
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

    ''' <summary>
    ''' Builds a C170 line from 34 arguments plus two fixed fields, 36 fields after the tag, in a
    ''' fixed order that callers and readers of the file depend on. Most numeric arguments default
    ''' to "0,00" so that CDbl can parse them when they are omitted; the few that default to "" are
    ''' guarded below.
    ''' </summary>
    Public Function Registro_C170(
    Optional ByVal Item As String = "",
    Optional ByVal CodProduto As String = "",
    Optional ByVal Descricao As String = "",
    Optional ByVal Qde As String = "0,00",
    Optional ByVal Unidade As String = "",
    Optional ByVal Valor As String = "0,00",
    Optional ByVal Desconto As String = "0,00",
    Optional ByVal Movimento As String = "",
    Optional ByVal CstICMS As String = "",
    Optional ByVal CFOP As String = "",
    Optional ByVal CodNatureza As String = "",
    Optional ByVal BaseICMS As String = "0,00",
    Optional ByVal AliquotaICMS As String = "0,00",
    Optional ByVal ValorICMS As String = "0,00",
    Optional ByVal BaseICMSst As String = "0,00",
    Optional ByVal AliquotaICMSst As String = "0,00",
    Optional ByVal ValorICMSst As String = "0,00",
    Optional ByVal IndicaPeriodo As String = "1",
    Optional ByVal CstIPI As String = "",
    Optional ByVal CodEnquadramento As String = "",
    Optional ByVal BaseIPI As String = "0,00",
    Optional ByVal AliquotaIPI As String = "0,00",
    Optional ByVal ValorIPI As String = "0,00",
    Optional ByVal CstPIS As String = "",
    Optional ByVal BasePIS As String = "0,00",
    Optional ByVal AliquotaPIS As String = "0,00",
    Optional ByVal QdePIS As String = "",
    Optional ByVal ValorPIS As String = "0,00",
    Optional ByVal CstCOFINS As String = "",
    Optional ByVal BaseCOFINS As String = "0,00",
    Optional ByVal AliquotaCOFINS As String = "",
    Optional ByVal QdeCOFINS As String = "",
    Optional ByVal ValorCOFINS As String = "0,00",
    Optional ByVal CodContaAnalitica As String = "") As Boolean Implements SPED_PC.Registro_C170
        ' The Try also covers the validation below, but those checks return False on their own and
        ' never reach the Catch.
        Try
            ' On an invalid value this check shows the message and returns without writing the
            ' record. An empty string passes the check.
            If Movimento <> "" And Movimento <> "0" And Movimento <> "1" Then
                MsgBox("Erro IND. TIPO DE MOVIMENTO DO ITEM BLOCO C170...!!!" & vbCr & vbCr _
                & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
                Return False
            End If
            ' The default "1" passes this check. Like the one above, a failed check shows the
            ' message and the record is not written.
            If IndicaPeriodo <> "" And IndicaPeriodo <> "0" And IndicaPeriodo <> "1" Then
                MsgBox("Erro IND. DE PERIODO DO ITEM BLOCO C170...!!!" & vbCr & vbCr _
                & "Você deverá informar o campo corretamente.", MsgBoxStyle.Critical, "TalroLio")
                Return False
            End If
            ' Texto is reassigned here, not appended to, so whatever the previous record method
            ' left in the shared buffer is discarded.
            Texto = "|C170|"
            ' Item goes through LpNumero and then keeps at most its first three characters; a
            ' result of "1234" would be written as "123", while shorter results pass unchanged.
            Texto = Texto & Microsoft.VisualBasic.Mid$(Me.LpNumero(Item), 1, 3) & "|"
            ' CodProduto is cut to 60 characters and Descricao on the next line to 255; shorter
            ' values are written unchanged.
            Texto = Texto & Microsoft.VisualBasic.Mid$(CodProduto, 1, 60) & "|"
            Texto = Texto & Microsoft.VisualBasic.Mid$(Descricao, 1, 255) & "|"
            ' An omitted numeric argument is "0,00". CDbl throws on an empty or non-numeric string,
            ' so a blank Qde, Valor, Desconto or any other unguarded numeric argument sends control
            ' to the Catch. The line is then neither written nor counted.
            Texto = Texto & Format(CDbl(Qde), "0.00000") & "|"
            ' Unidade is kept to at most six characters.
            Texto = Texto & Microsoft.VisualBasic.Mid$(Unidade, 1, 6) & "|"
            ' Valor and Desconto get two decimals, while Qde above gets five. Format uses the
            ' current culture's separator, so under a comma-decimal culture "10,5" becomes
            ' "10,50".
            Texto = Texto & Format(CDbl(Valor), "0.00") & "|"
            Texto = Texto & Format(CDbl(Desconto), "0.00") & "|"
            ' Movimento has already been checked, so this field is one of "", "0" or "1".
            Texto = Texto & Microsoft.VisualBasic.Mid$(Movimento, 1, 1) & "|"
            ' CstICMS is cut to three characters before ZeroEsquerda is called with width 3, so it
            ' never receives a longer value.
            Texto = Texto & Me.ZeroEsquerda(Microsoft.VisualBasic.Mid$(CstICMS, 1, 3), 3) & "|"
            ' CFOP keeps at most four characters, and CodNatureza on the next line keeps at most
            ' ten.
            Texto = Texto & Microsoft.VisualBasic.Mid$(CFOP, 1, 4) & "|"
            Texto = Texto & Microsoft.VisualBasic.Mid$(CodNatureza, 1, 10) & "|"
            ' The six ICMS and ICMS-ST amounts are each parsed and written with two decimals. A
            ' blank in any of them throws, and the whole line is lost.
            Texto = Texto & Format(CDbl(BaseICMS), "0.00") & "|"
            Texto = Texto & Format(CDbl(AliquotaICMS), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorICMS), "0.00") & "|"
            Texto = Texto & Format(CDbl(BaseICMSst), "0.00") & "|"
            Texto = Texto & Format(CDbl(AliquotaICMSst), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorICMSst), "0.00") & "|"
            ' IndicaPeriodo has passed its check, so one character is enough; the default writes
            ' "1".
            Texto = Texto & Microsoft.VisualBasic.Mid$(IndicaPeriodo, 1, 1) & "|"
            ' CstIPI keeps two characters and CodEnquadramento keeps three; neither is padded.
            Texto = Texto & Microsoft.VisualBasic.Mid$(CstIPI, 1, 2) & "|"
            Texto = Texto & Microsoft.VisualBasic.Mid$(CodEnquadramento, 1, 3) & "|"
            ' The IPI base, rate and value follow the same parse-and-two-decimals rule as the ICMS
            ' amounts.
            Texto = Texto & Format(CDbl(BaseIPI), "0.00") & "|"
            Texto = Texto & Format(CDbl(AliquotaIPI), "0.00") & "|"
            Texto = Texto & Format(CDbl(ValorIPI), "0.00") & "|"
            ' CstPIS is only cut to two characters; unlike CstICMS it is not passed to
            ' ZeroEsquerda.
            Texto = Texto & Microsoft.VisualBasic.Mid$(CstPIS, 1, 2) & "|"
            Texto = Texto & Format(CDbl(BasePIS), "0.00") & "|"
            ' The PIS rate gets four decimals, so "1,65" is written as "1,6500" under a
            ' comma-decimal culture.
            Texto = Texto & Format(CDbl(AliquotaPIS), "0.0000") & "|"
            ' QdePIS defaults to "", and this check keeps that empty value away from CDbl. An
            ' empty argument writes an empty field, and a filled one gets three decimals.
            If QdePIS <> "" Then
                Texto = Texto & Format(CDbl(QdePIS), "0.000") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' This field is a literal written on every call, independent of any argument and of
            ' the current culture, so it always uses a comma.
            Texto = Texto & "0,0000|"
            ' ValorPIS follows the rate and quantity fields; moving these lines would shift every
            ' later field.
            Texto = Texto & Format(CDbl(ValorPIS), "0.00") & "|"
            ' CstCOFINS is cut to two characters, the same as CstPIS.
            Texto = Texto & Microsoft.VisualBasic.Mid$(CstCOFINS, 1, 2) & "|"
            Texto = Texto & Format(CDbl(BaseCOFINS), "0.00") & "|"
            ' AliquotaCOFINS defaults to "", unlike AliquotaPIS, so omitting it writes an empty
            ' field here, while an omitted PIS rate is written as a formatted zero.
            If AliquotaCOFINS <> "" Then
                Texto = Texto & Format(CDbl(AliquotaCOFINS), "0.0000") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' QdeCOFINS follows the same empty-or-three-decimals rule as QdePIS.
            If QdeCOFINS <> "" Then
                Texto = Texto & Format(CDbl(QdeCOFINS), "0.000") & "|"
            Else
                Texto = Texto & "|"
            End If
            ' This is the COFINS counterpart of the fixed "0,0000" field written after the PIS
            ' quantity.
            Texto = Texto & "0,0000|"
            Texto = Texto & Format(CDbl(ValorCOFINS), "0.00") & "|"
            ' CodContaAnalitica is appended whole, with no length cut.
            Texto = Texto & CodContaAnalitica & "|"
            ' The line reaches GravaArquivo only after every field has been built, so a conversion
            ' failure never writes a partial line.
            Me.GravaArquivo(Arquivo, Texto)
            ' The counter is incremented after the write returns, so a throw from GravaArquivo
            ' leaves ContaC170 unchanged.
            ContaC170 += 1
            ' The result is set through the function name; the Catch path never sets it, so
            ' failures return False.
            Registro_C170 = True
        Catch
            ' Err.Number and Err.Description are read inside the Catch, so they describe the
            ' exception just caught.
            MsgBox("Erro no sistema Função Registro C170: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Builds a C180 line of seven fields copied verbatim, with no truncation or numeric
    ''' conversion; Modelo defaults to "55" and omitted arguments become empty fields.
    ''' </summary>
    Public Function Registro_C180(
    Optional ByVal Modelo As String = "55",
    Optional ByVal DtInicio As String = "",
    Optional ByVal DtFinal As String = "",
    Optional ByVal Item As String = "",
    Optional ByVal Ncm As String = "",
    Optional ByVal ExIPI As String = "",
    Optional ByVal Total As String = "") As Boolean Implements SPED_PC.Registro_C180
        Try
            Texto = "|C180|"
            Texto = Texto & Modelo & "|"
            Texto = Texto & DtInicio & "|"
            Texto = Texto & DtFinal & "|"
            Texto = Texto & Item & "|"
            Texto = Texto & Ncm & "|"
            Texto = Texto & ExIPI & "|"
            Texto = Texto & Total & "|"
            ' As in every method here, the counter is incremented only after the write returns.
            Me.GravaArquivo(Arquivo, Texto)
            ContaC180 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C180: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Builds a C181 line of ten PIS fields taken as given. Because none of them is parsed,
    ''' malformed numbers are written as they are instead of raising an error.
    ''' </summary>
    Public Function Registro_C181(
    Optional ByVal CstPIS As String = "",
    Optional ByVal Cfop As String = "",
    Optional ByVal Valor As String = "",
    Optional ByVal Desconto As String = "",
    Optional ByVal BasePIS As String = "",
    Optional ByVal AliquotaPIS As String = "",
    Optional ByVal QdePIS As String = "",
    Optional ByVal RealPIS As String = "",
    Optional ByVal ValorPIS As String = "",
    Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C181
        Try
            Texto = "|C181|"
            Texto = Texto & CstPIS & "|"
            Texto = Texto & Cfop & "|"
            Texto = Texto & Valor & "|"
            Texto = Texto & Desconto & "|"
            Texto = Texto & BasePIS & "|"
            Texto = Texto & AliquotaPIS & "|"
            Texto = Texto & QdePIS & "|"
            Texto = Texto & RealPIS & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & Cta & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC181 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C181: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Builds a C185 line with the same ten-field layout as C181, using the COFINS arguments in the
    ''' same positions.
    ''' </summary>
    Public Function Registro_C185(
    Optional ByVal CstCOFINS As String = "",
    Optional ByVal Cfop As String = "",
    Optional ByVal Valor As String = "",
    Optional ByVal Desconto As String = "",
    Optional ByVal BaseCOFINS As String = "",
    Optional ByVal AliquotaCOFINS As String = "",
    Optional ByVal QdeCOFINS As String = "",
    Optional ByVal RealCOFINS As String = "",
    Optional ByVal ValorCOFINS As String = "",
    Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C185
        Try
            Texto = "|C185|"
            Texto = Texto & CstCOFINS & "|"
            Texto = Texto & Cfop & "|"
            Texto = Texto & Valor & "|"
            Texto = Texto & Desconto & "|"
            Texto = Texto & BaseCOFINS & "|"
            Texto = Texto & AliquotaCOFINS & "|"
            Texto = Texto & QdeCOFINS & "|"
            Texto = Texto & RealCOFINS & "|"
            Texto = Texto & ValorCOFINS & "|"
            Texto = Texto & Cta & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC185 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C185: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Builds a C188 line of two fields, Processo and Origem, where Origem defaults to "1".
    ''' </summary>
    Public Function Registro_C188(
    Optional ByVal Processo As String = "",
    Optional ByVal Origem As String = "1") As Boolean Implements SPED_PC.Registro_C188
        Try
            Texto = "|C188|"
            Texto = Texto & Processo & "|"
            Texto = Texto & Origem & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC188 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C188: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Builds a C190 line with the same seven fields and defaults as C180; only the tag and the
    ''' counter, ContaC190, differ.
    ''' </summary>
    Public Function Registro_C190(
       Optional ByVal Modelo As String = "55",
       Optional ByVal DtInicio As String = "",
       Optional ByVal DtFinal As String = "",
       Optional ByVal Item As String = "",
       Optional ByVal Ncm As String = "",
       Optional ByVal ExIPI As String = "",
       Optional ByVal Total As String = "") As Boolean Implements SPED_PC.Registro_C190
        Try
            Texto = "|C190|"
            Texto = Texto & Modelo & "|"
            Texto = Texto & DtInicio & "|"
            Texto = Texto & DtFinal & "|"
            Texto = Texto & Item & "|"
            Texto = Texto & Ncm & "|"
            Texto = Texto & ExIPI & "|"
            Texto = Texto & Total & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC190 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C190: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Builds a C191 line of eleven fields. Only Cnpj is transformed, and the other fields are
    ''' copied verbatim.
    ''' </summary>
    Public Function Registro_C191(
    Optional ByVal Cnpj As String = "",
    Optional ByVal CstPIS As String = "",
    Optional ByVal Cfop As String = "",
    Optional ByVal ValorItem As String = "",
    Optional ByVal Desconto As String = "",
    Optional ByVal BasePIS As String = "",
    Optional ByVal AliquotaPorcentoPIS As String = "",
    Optional ByVal QdePIS As String = "",
    Optional ByVal AliquotaRealPIS As String = "",
    Optional ByVal ValorPIS As String = "",
    Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C191
        Try
            Texto = "|C191|"
            ' Cnpj goes through LpNumero and keeps at most 14 characters, so a longer result loses
            ' its trailing characters.
            Texto = Texto & Mid$(Me.LpNumero(Cnpj), 1, 14) & "|"
            Texto = Texto & CstPIS & "|"
            Texto = Texto & Cfop & "|"
            Texto = Texto & ValorItem & "|"
            Texto = Texto & Desconto & "|"
            Texto = Texto & BasePIS & "|"
            Texto = Texto & AliquotaPorcentoPIS & "|"
            Texto = Texto & QdePIS & "|"
            Texto = Texto & AliquotaRealPIS & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & Cta & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC191 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C191: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Builds a C195 line with the same layout as C191, filled with the COFINS arguments.
    ''' </summary>
    Public Function Registro_C195(
    Optional ByVal Cnpj As String = "",
    Optional ByVal CstCOFINS As String = "",
    Optional ByVal Cfop As String = "",
    Optional ByVal ValorItem As String = "",
    Optional ByVal Desconto As String = "",
    Optional ByVal BaseCOFINS As String = "",
    Optional ByVal AliquotaPorcentoCOFINS As String = "",
    Optional ByVal QdeCOFINS As String = "",
    Optional ByVal AliquotaRealCOFINS As String = "",
    Optional ByVal ValorCOFINS As String = "",
    Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C195
        Try
            Texto = "|C195|"
            ' Cnpj gets the same LpNumero treatment and 14-character cut as in C191.
            Texto = Texto & Mid$(Me.LpNumero(Cnpj), 1, 14) & "|"
            Texto = Texto & CstCOFINS & "|"
            Texto = Texto & Cfop & "|"
            Texto = Texto & ValorItem & "|"
            Texto = Texto & Desconto & "|"
            Texto = Texto & BaseCOFINS & "|"
            Texto = Texto & AliquotaPorcentoCOFINS & "|"
            Texto = Texto & QdeCOFINS & "|"
            Texto = Texto & AliquotaRealCOFINS & "|"
            Texto = Texto & ValorCOFINS & "|"
            Texto = Texto & Cta & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC195 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C195: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Builds a C198 line with the same two fields and the same Origem default of "1" as C188.
    ''' </summary>
    Public Function Registro_C198(
    Optional ByVal Processo As String = "",
    Optional ByVal Origem As String = "1") As Boolean Implements SPED_PC.Registro_C198
        Try
            Texto = "|C198|"
            Texto = Texto & Processo & "|"
            Texto = Texto & Origem & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC198 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C198: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Builds a C199 line of five fields copied as given; TpDocumento defaults to "1".
    ''' </summary>
    Public Function Registro_C199(
    Optional ByVal TpDocumento As String = "1",
    Optional ByVal Documento As String = "",
    Optional ByVal ValorPIS As String = "",
    Optional ByVal ValorCOFINS As String = "",
    Optional ByVal NumAtoDRAW As String = "") As Boolean Implements SPED_PC.Registro_C199
        Try
            Texto = "|C199|"
            Texto = Texto & TpDocumento & "|"
            Texto = Texto & Documento & "|"
            Texto = Texto & ValorPIS & "|"
            Texto = Texto & ValorCOFINS & "|"
            Texto = Texto & NumAtoDRAW & "|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC199 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C199: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes a line holding just the tag "|C380|", then increments ContaC380 in the same order as
    ''' the other methods.
    ''' </summary>
    Public Function Registro_C380(
       Optional ByVal Modelo As String = "",
       Optional ByVal DtInicio As String = "",
       Optional ByVal DtFinal As String = "",
       Optional ByVal NumInicio As String = "",
       Optional ByVal NumFinal As String = "",
       Optional ByVal Total As String = "",
       Optional ByVal Cancelado As String = "") As Boolean Implements SPED_PC.Registro_C380
        Try
            Texto = "|C380|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC380 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C380: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes a line holding just the tag "|C381|" and increments ContaC381 after the write.
    ''' </summary>
    Public Function Registro_C381(
   Optional ByVal CstPIS As String = "",
   Optional ByVal CodProduto As String = "",
   Optional ByVal Valor As String = "",
   Optional ByVal BasePIS As String = "",
   Optional ByVal AliquotaPorcentoPIS As String = "",
   Optional ByVal QdePIS As String = "",
   Optional ByVal AliquotaRealPIS As String = "",
   Optional ByVal ValorPIS As String = "",
   Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C381
        Try
            Texto = "|C381|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC381 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C381: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes a line holding just the tag "|C385|" and increments ContaC385 after the write.
    ''' </summary>
    Public Function Registro_C385(
    Optional ByVal CstCOFINS As String = "",
    Optional ByVal CodProduto As String = "",
    Optional ByVal Valor As String = "",
    Optional ByVal BaseCOFINS As String = "",
    Optional ByVal AliquotaPorcentoCOFINS As String = "",
    Optional ByVal QdeCOFINS As String = "",
    Optional ByVal AliquotaRealCOFINS As String = "",
    Optional ByVal ValorCOFINS As String = "",
    Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C385
        Try
            Texto = "|C385|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC385 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C385: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes a line holding just the tag "|C395|" and increments ContaC395 after the write.
    ''' </summary>
    Public Function Registro_C395(
   Optional ByVal Modelo As String = "",
   Optional ByVal CodParticipante As String = "",
   Optional ByVal Serie As String = "",
   Optional ByVal SubSerie As String = "",
   Optional ByVal NumDocumento As String = "",
   Optional ByVal DtEmissao As String = "",
   Optional ByVal Total As String = "") As Boolean Implements SPED_PC.Registro_C395
        Try
            Texto = "|C395|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC395 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C395: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function
    ''' <summary>
    ''' Writes a line holding just the tag "|C396|" and increments ContaC396 after the write; a
    ''' failure shows the message and returns False.
    ''' </summary>
    Public Function Registro_C396(
    Optional ByVal CodProduto As String = "",
    Optional ByVal Valor As String = "",
    Optional ByVal Desconto As String = "",
    Optional ByVal CodBase As String = "",
    Optional ByVal CstPIS As String = "",
    Optional ByVal ValorPIS As String = "",
    Optional ByVal CstCOFINS As String = "",
    Optional ByVal BaseCOFINS As String = "",
    Optional ByVal AliquotaCOFINS As String = "",
    Optional ByVal CreditoCOFINS As String = "",
    Optional ByVal Cta As String = "") As Boolean Implements SPED_PC.Registro_C396
        Try
            Texto = "|C396|"
            Me.GravaArquivo(Arquivo, Texto)
            ContaC396 += 1
            Return True
        Catch
            MsgBox("Erro no sistema Função Registro C396: " _
            & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

        End Try

    End Function

End Class
