' Builds a text file of fixed-width record lines, with one method per record type. Each method
' writes the record code into TextoSintegra, appends its arguments field by field through the
' inherited helpers, and passes the line to GravaArquivo with the path held in ArquivoSintegra.
' Only Registro_10 deletes an existing file, so a new file begins with that call, and the other
' record methods write to the same path without deleting it. Registro_90 receives the record
' counts as arguments, so the caller must keep those counts itself. UnirECFNFe is separate: it
' merges two existing text files into a new file and returns that file's path, or an empty string
' on failure.
Imports System.IO

''' <summary>
''' ClassInterfaceType.None gives COM clients no class interface. They reach this object only
''' through TalroLioSintegra, so a public member not declared there, such as UnirECFNFe, is visible
''' only to .NET callers.
''' </summary>
<System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)>
Public Class Alsalia_Sintegra
    Inherits Alsalia_Funcao
    Implements TalroLioSintegra

    ''' <summary>
    ''' Backing field for TextoSintegra. Every record method resets it to its record code before
    ''' building, so after a call it holds the last line built. If an exception interrupted the
    ''' build, it holds the partial line.
    ''' </summary>
    Public VarTextoSintegra As String
    ''' <summary>
    ''' Backing field for ArquivoSintegra. Because it is public, writing the field or the property
    ''' changes the same path, which every record method and the delete in Registro_10 use.
    ''' </summary>
    Public VarArquivoSintegra As String

    ''' <summary>
    ''' Stores the path with no check. The path must be set before the first record call, because
    ''' Registro_10 deletes the file at this path and GravaArquivo writes to it.
    ''' </summary>
    Public Property ArquivoSintegra() As String Implements TalroLioSintegra.ArquivoSintegra
        Get
            ArquivoSintegra = VarArquivoSintegra
        End Get

        Set(ByVal Value As String)
            VarArquivoSintegra = Value
        End Set
    End Property

    ''' <summary>
    ''' A caller can read this after any record method to get the exact line that method built.
    ''' </summary>
    Public Property TextoSintegra() As String Implements TalroLioSintegra.TextoSintegra
        Get
            TextoSintegra = VarTextoSintegra
        End Get
        Set(ByVal Value As String)
            VarTextoSintegra = Value
        End Set
    End Property
    ''' <summary>
    ''' Every parameter is optional, but DtInicio and DtFinal go through CDate, which raises on
    ''' empty or unparseable text. Calling without both dates therefore always ends in the Catch
    ''' message, and no line is written.
    ''' </summary>
    Function Registro_10(Optional ByVal CNPJ As String = "", Optional ByVal Inscricao As String = "", Optional ByVal Razao As String = "", Optional ByVal Cidade As String = "", Optional ByVal Estado As String = "", Optional ByVal Fax As String = "", Optional ByVal DtInicio As String = "", Optional ByVal DtFinal As String = "", Optional ByVal IdentificaConvenio As String = "", Optional ByVal IdentificaNatureza As String = "", Optional ByVal Finalidade As String = "") As Boolean Implements TalroLioSintegra.Registro_10
        Try
            ' Deleting the old file here is what makes this call the start of a new file. If the
            ' file is locked, File.Delete raises and the Catch reports it before anything is
            ' built.
            If File.Exists(Me.ArquivoSintegra) Then
                File.Delete(Me.ArquivoSintegra)
            End If
            ' The order of the concatenations is the field order of the line, so each field's
            ' position is the sum of the widths before it. For example, Razao starts after 2 + 14
            ' + 14 = 30 characters, provided each helper returns exactly the width it is given.
            Me.TextoSintegra = "10"
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(CNPJ), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Inscricao), 14)
            ' Mid keeps the first 35 characters of Razao, and Cidade below is likewise cut to 30,
            ' before Direita gets the same width. Estado and Fax get no Mid cut.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Mid(Razao, 1, 35), 35)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Mid(Cidade, 1, 30), 30)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Estado, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.LpNumero(Fax), 10)
            ' CDate parses the text with the current culture, and Format then writes year, month
            ' and day as eight digits. For example, 5 March 2010 becomes "20100305" before Direita
            ' and SoNumero are applied.
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(Me.Direita(Format(CDate(DtInicio), "yyyyMMdd"), 8))
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(Me.Direita(Format(CDate(DtFinal), "yyyyMMdd"), 8))
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(IdentificaConvenio, 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(IdentificaNatureza, 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Finalidade, 1)
            ' The write is the last step in the Try, so an exception in any earlier field means no
            ' line reaches the file.
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            ' Errors are shown in a modal message box and are not rethrown, so the caller is not
            ' told through an exception that the record was skipped.
            MsgBox("Erro no sistema Função Registro 10: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' No date conversion happens here, so empty arguments do not raise from CDate. Numero is
    ''' filtered by SoNumero before width 5, and CEP and Telefone go through LpNumero and then
    ''' ZeroEsquerda at widths 8 and 12.
    ''' </summary>
    Function Registro_11(Optional ByVal Endereco As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", Optional ByVal CEP As String = "", Optional ByVal Contato As String = "", Optional ByVal Telefone As String = "") As Boolean Implements TalroLioSintegra.Registro_11
        Try
            Me.TextoSintegra = "11"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Endereco, 34)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Numero), 5)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Complemento, 22)
            ' Only Bairro is cut with Mid; Endereco, Complemento and Contato rely on Direita
            ' alone, at widths 34, 22 and 28.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Mid(Bairro, 1, 15), 15)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(CEP), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Contato, 28)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Telefone), 12)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 11: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' The five Double amounts each take the same path: FormataValor with 1, then LpNumero, then
    ''' ZeroEsquerda at width 13. DtEmissao passes through CDate, so an empty date ends in the
    ''' Catch.
    ''' </summary>
    Function Registro_50(Optional ByVal CNPJ As String = "", Optional ByVal Inscricao As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Estado As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal Nota As String = "", Optional ByVal CFOP As String = "", Optional ByVal EmitentePT As String = "", Optional ByVal Total As Double = 0, Optional ByVal BaseICMS As Double = 0, Optional ByVal ValorICMS As Double = 0, Optional ByVal Isenta As Double = 0, Optional ByVal Outras As Double = 0, Optional ByVal Aliquota As Double = 0, Optional ByVal Situacao As String = "") As Boolean Implements TalroLioSintegra.Registro_50
        Try
            Me.TextoSintegra = "50"
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(CNPJ), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Inscricao), 14)
            ' The formatted date goes through LpNumero here, whereas Registro_10 uses SoNumero for
            ' the same step.
            Me.TextoSintegra = Me.TextoSintegra & Me.LpNumero(Me.Direita(Format(CDate(DtEmissao), "yyyyMMdd"), 8))
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Estado, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.SoNumero(Modelo), 2)
            ' Serie goes straight to ZeroEsquerda with no digit filter, while Modelo and Nota
            ' around it are filtered by SoNumero first.
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Serie, 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.SoNumero(Nota), 6)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(CFOP), 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(EmitentePT, 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataValor(Total, 1)), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataValor(BaseICMS, 1)), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataValor(ValorICMS, 1)), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataValor(Isenta, 1)), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataValor(Outras, 1)), 13)
            ' Aliquota is converted implicitly from Double to text and given to LpNumero with no
            ' FormataValor step, at width 4.
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Aliquota), 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Situacao, 1)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 50: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Unlike Registro_50, the date is taken as text and only filtered by SoNumero, with no CDate.
    ''' The caller must pass it already in the order the line needs, and an empty date raises
    ''' nothing here.
    ''' </summary>
    Function Registro_51(Optional ByVal CNPJ As String = "", Optional ByVal Inscricao As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Estado As String = "", Optional ByVal Serie As String = "", Optional ByVal Nota As String = "", Optional ByVal CFOP As String = "", Optional ByVal Total As Double = 0, Optional ByVal ValorIPI As Double = 0, Optional ByVal Isenta As Double = 0, Optional ByVal Outras As Double = 0, Optional ByVal Brancos As String = "", Optional ByVal Situacao As String = "") As Boolean Implements TalroLioSintegra.Registro_51
        Try
            Me.TextoSintegra = "51"
            ' CNPJ, Nota and CFOP get no width argument, so each occupies whatever length SoNumero
            ' returns, and every later field moves with it.
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(CNPJ)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Inscricao, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Estado, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Serie, 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(Nota)
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(CFOP)
            ' The Double amounts reach SoNumero through implicit conversion to text, with no
            ' FormataValor step. For example, 10 and 10.5 become text of different lengths, and
            ' the decimal separator follows the current culture.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Total), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorIPI), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Isenta), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Outras), 13)
            ' Brancos is caller text placed in a 20-wide field, and Situacao in a one-character
            ' field follows it.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Brancos, 20)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Situacao, 1)

            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 51: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' The layout follows Registro_51: CNPJ, Nota and CFOP have no width, the date is
    ''' digit-filtered text, and the three Double amounts go to SoNumero through implicit
    ''' conversion, each at width 13.
    ''' </summary>
    Function Registro_53(Optional ByVal CNPJ As String = "", Optional ByVal Inscricao As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Estado As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal Nota As String = "", Optional ByVal CFOP As String = "", Optional ByVal EmitentePT As String = "", Optional ByVal BaseICMSst As Double = 0, Optional ByVal ValorICMSst As Double = 0, Optional ByVal Despesa As Double = 0, Optional ByVal Situacao As String = "", Optional ByVal CodAntecipacao As String = "", Optional ByVal Branco As String = "") As Boolean Implements TalroLioSintegra.Registro_53
        Try
            Me.TextoSintegra = "53"
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(CNPJ)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Inscricao, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)

            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Estado, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Modelo), 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Serie, 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(Nota)
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(CFOP)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(EmitentePT, 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BaseICMSst), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorICMSst), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Despesa), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Situacao, 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(CodAntecipacao, 1)
            ' Branco is caller text given width 29 and is the last field of this line.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Branco, 29)

            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 53: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Every parameter is a String, including the amounts. Quantidade goes through FormataQde at
    ''' width 11, the five values through FormataValor at width 12, and AliquotaICMS through
    ''' LpNumero alone at width 4. There is no CDate call, so an empty argument does not raise from
    ''' a date conversion.
    ''' </summary>
    Function Registro_54(Optional ByVal CNPJ As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal Nota As String = "", Optional ByVal CFOP As String = "", Optional ByVal CST As String = "", Optional ByVal NumeroItem As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Quantidade As String = "", Optional ByVal ValorProduto As String = "", Optional ByVal Desconto As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal BaseICMSSubstituicao As String = "", Optional ByVal IPI As String = "", Optional ByVal AliquotaICMS As String = "") As Boolean Implements TalroLioSintegra.Registro_54
        Try
            Me.TextoSintegra = "54"
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(CNPJ), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Modelo), 2)
            ' Serie and CodProduto reach ZeroEsquerda unfiltered, at widths 3 and 14, while the
            ' other code fields pass through LpNumero or SoNumero first.
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Serie, 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Nota), 6)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(CFOP), 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(CST), 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.SoNumero(NumeroItem), 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(CodProduto, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataQde(Quantidade, 1)), 11)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataValor(ValorProduto, 1)), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataValor(Desconto, 1)), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataValor(BaseICMS, 1)), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataValor(BaseICMSSubstituicao, 1)), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Me.FormataValor(IPI, 1)), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(AliquotaICMS), 4)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 54: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' CNPJ has no width, as in Registro_51. Both dates and Mes are digit-filtered text at widths
    ''' 8, 8 and 6, and ValorGNRE is a Double converted implicitly to text before SoNumero, at width
    ''' 13.
    ''' </summary>
    Function Registro_55(Optional ByVal CNPJ As String = "", Optional ByVal Inscricao As String = "", Optional ByVal DtGNRE As String = "", Optional ByVal Estado As String = "", Optional ByVal EstadoFavorecido As String = "", Optional ByVal BancoGNRE As String = "", Optional ByVal AgenciaGNRE As String = "", Optional ByVal NumeroGNRE As String = "", Optional ByVal ValorGNRE As Double = 0, Optional ByVal DtVencimento As String = "", Optional ByVal Mes As String = "", Optional ByVal NumeroConvenio As String = "") As Boolean Implements TalroLioSintegra.Registro_55
        Try
            Me.TextoSintegra = "55"
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(CNPJ)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Inscricao, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtGNRE), 8)

            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Estado, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(EstadoFavorecido, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BancoGNRE), 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(AgenciaGNRE), 4)
            ' NumeroGNRE is kept as given, without digit filtering, in a 20-wide field.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(NumeroGNRE, 20)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorGNRE), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtVencimento), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Mes), 6)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(NumeroConvenio, 30)

            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 55: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Every code field except CNPJ is filtered by SoNumero and given a width. Serie is filtered
    ''' here, unlike in Registro_50 and Registro_54. CodProduto and Chassi are kept as given at
    ''' widths 14 and 17.
    ''' </summary>
    Function Registro_56(Optional ByVal CNPJ As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal Nota As String = "", Optional ByVal CFOP As String = "", Optional ByVal CST As String = "", Optional ByVal NumItem As String = "", Optional ByVal CodProduto As String = "", Optional ByVal TpOperacao As String = "", Optional ByVal CNPJConsessionaria As String = "", Optional ByVal AliquotaIPI As String = "", Optional ByVal Chassi As String = "", Optional ByVal Brancos As String = "") As Boolean Implements TalroLioSintegra.Registro_56
        Try
            Me.TextoSintegra = "56"
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(CNPJ)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Modelo), 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Serie), 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Nota), 6)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CFOP), 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CST), 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(NumItem), 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(CodProduto, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(TpOperacao), 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CNPJConsessionaria), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(AliquotaIPI), 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Chassi, 17)
            ' Brancos is caller text given width 39 at the end of the line.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Brancos, 39)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 56: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' The record code has three characters, so every field here starts one position later than in
    ''' the two-character record types.
    ''' </summary>
    Function Registro_60M(Optional ByVal DtEmissao As String = "", Optional ByVal SerieECF As String = "", Optional ByVal NumeroECF As String = "", Optional ByVal Modelo As String = "", Optional ByVal CooInicioDia As String = "", Optional ByVal CooFinalDia As String = "", Optional ByVal ContadorReducaoZ As String = "", Optional ByVal ContadorReinicio As String = "", Optional ByVal VendaBruta As String = "", Optional ByVal TotalGeral As String = "", Optional ByVal Brancos As String = "") As Boolean Implements TalroLioSintegra.Registro_60M
        Try
            Me.TextoSintegra = "60M"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)
            ' SerieECF and Modelo are kept as given text, while the counters that follow are
            ' digit-filtered by SoNumero.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SerieECF, 20)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(NumeroECF), 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Modelo, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CooInicioDia), 6)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CooFinalDia), 6)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ContadorReducaoZ), 6)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ContadorReinicio), 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(VendaBruta), 16)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(TotalGeral), 16)
            ' Brancos fills the last 37 characters.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Brancos, 37)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 60M: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Only four caller fields are written, and the rest of the line is a 79-wide field built from
    ''' a single space rather than from an argument.
    ''' </summary>
    Function Registro_60A(Optional ByVal DtEmissao As String = "", Optional ByVal SerieECF As String = "", Optional ByVal SituacaoTributaria As String = "", Optional ByVal ValorAcumulado As String = "") As Boolean Implements TalroLioSintegra.Registro_60A
        Try
            Me.TextoSintegra = "60A"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SerieECF, 20)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SituacaoTributaria, 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorAcumulado), 12)
            ' The blank tail comes from Direita with a literal space, so its length depends only
            ' on the width, 79.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(" ", 79)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 60A: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' The three amounts use different widths (13 for Quantidade, 16 for ValorLiquido and BaseICMS,
    ''' 13 for ValorICMS), and a 19-wide blank field closes the line.
    ''' </summary>
    Function Registro_60D(Optional ByVal DtEmissao As String = "", Optional ByVal SerieECF As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Quantidade As String = "", Optional ByVal ValorLiquido As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal SituacaoTributaria As String = "", Optional ByVal ValorICMS As String = "") As Boolean Implements TalroLioSintegra.Registro_60D
        Try
            Me.TextoSintegra = "60D"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SerieECF, 20)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(CodProduto, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Quantidade), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorLiquido), 16)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BaseICMS), 16)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SituacaoTributaria, 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorICMS), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(" ", 19)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 60D: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' The fields in order are date, SerieECF, Modelo, NumeroItem, CodProduto, the amounts and
    ''' SituacaoTributaria. BaseICMS and ValorICMS use width 12, while Quantidade and ValorLiquido
    ''' use 13 and 16.
    ''' </summary>
    Function Registro_60I(Optional ByVal DtEmissao As String = "", Optional ByVal SerieECF As String = "", Optional ByVal Modelo As String = "", Optional ByVal Coo As String = "", Optional ByVal NumeroItem As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Quantidade As String = "", Optional ByVal ValorLiquido As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal SituacaoTributaria As String = "", Optional ByVal ValorICMS As String = "") As Boolean Implements TalroLioSintegra.Registro_60I
        Try
            Me.TextoSintegra = "60I"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SerieECF, 20)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Modelo, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(NumeroItem), 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(CodProduto, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Quantidade), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorLiquido), 16)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BaseICMS), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SituacaoTributaria, 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorICMS), 12)
            ' The line ends with a 16-wide field built from a space.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(" ", 16)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 60I: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' The layout matches Registro_60D up to SituacaoTributaria, and a 54-wide blank field built
    ''' from a literal space then closes the line.
    ''' </summary>
    Function Registro_60R(Optional ByVal DtEmissao As String = "", Optional ByVal SerieECF As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Quantidade As String = "", Optional ByVal ValorLiquido As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal SituacaoTributaria As String = "", Optional ByVal Brancos As String = "") As Boolean Implements TalroLioSintegra.Registro_60R
        Try
            Me.TextoSintegra = "60R"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SerieECF, 20)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(CodProduto, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Quantidade), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorLiquido), 16)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BaseICMS), 16)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SituacaoTributaria, 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(" ", 54)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 60R: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' After the code, the line has no CNPJ or Inscricao. The 28 blanks written first take the
    ''' place that the two 14-wide fields hold in Registro_50.
    ''' </summary>
    Function Registro_61(Optional ByVal DtEmissao As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal NumeroInicio As String = "", Optional ByVal NumeroFinal As String = "", Optional ByVal ValotTotal As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal Isenta As String = "", Optional ByVal Outras As String = "", Optional ByVal Aliquota As String = "", Optional ByVal Brancos As String = "") As Boolean Implements TalroLioSintegra.Registro_61
        Try
            Me.TextoSintegra = "61"
            ' 28 = 14 + 14, so DtEmissao starts at the same position as in records that carry both
            ' identifiers.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(" ", 28)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Modelo, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Serie, 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SubSerie, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(NumeroInicio), 6)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(NumeroFinal), 6)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValotTotal), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BaseICMS), 13)
            ' ValorICMS uses width 12, while the other amounts in this line use 13.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorICMS), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Isenta), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Outras), 13)
            ' The line ends with Aliquota at width 4, followed by a one-character blank field.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Aliquota), 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(" ", 1)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 61: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Aliquota is written as given without SoNumero, unlike the date and amounts, at width 4. A
    ''' 54-wide blank field ends the line.
    ''' </summary>
    Function Registro_61R(Optional ByVal DtEmissao As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal ValorProduto As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal Aliquota As String = "", Optional ByVal Brancos As String = "") As Boolean Implements TalroLioSintegra.Registro_61R
        Try
            Me.TextoSintegra = "61R"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(CodProduto, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Qde), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorProduto), 16)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BaseICMS), 16)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Aliquota, 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(" ", 54)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 61R: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' CNPJ has no width, as in Registro_51. Serie is digit-filtered into a single character and
    ''' SubSerie into two. ValorTotal uses width 13, while the four following amounts use 14.
    ''' </summary>
    Function Registro_70(Optional ByVal CNPJ As String = "", Optional ByVal Inscricao As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Estado As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Nota As String = "", Optional ByVal CFOP As String = "", Optional ByVal ValorTotal As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal IsentoNaoTributado As String = "", Optional ByVal OutrosValores As String = "", Optional ByVal ModoFrete As String = "", Optional ByVal Situacao As String = "") As Boolean Implements TalroLioSintegra.Registro_70
        Try
            Me.TextoSintegra = "70"
            Me.TextoSintegra = Me.TextoSintegra & Me.SoNumero(CNPJ)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Inscricao, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Estado, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Modelo), 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Serie), 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(SubSerie), 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Nota), 6)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CFOP), 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorTotal), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BaseICMS), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorICMS), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(IsentoNaoTributado), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(OutrosValores), 14)
            ' ModoFrete is digit-filtered into one character, and Situacao is kept as given text.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ModoFrete), 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Situacao, 1)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 70: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Takes no arguments, only shows an information message, and writes nothing. TextoSintegra
    ''' keeps the line from the previous call.
    ''' </summary>
    Function Registro_71() As Boolean Implements TalroLioSintegra.Registro_71
        MsgBox("Em desenvolvimento função para Registro 71.", MsgBoxStyle.Information, "TalroLio")
    End Function
    ''' <summary>
    ''' The date and the two numeric amounts are digit-filtered. CodPosse, IEPossuidor and UF are
    ''' kept as given text. A 45-wide blank field ends the line.
    ''' </summary>
    Function Registro_74(Optional ByVal DtInventario As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal Valor As String = "", Optional ByVal CodPosse As String = "", Optional ByVal CNPJPossuidor As String = "", Optional ByVal IEPossuidor As String = "", Optional ByVal UF As String = "", Optional ByVal Brancos As String = "") As Boolean Implements TalroLioSintegra.Registro_74
        Try
            Me.TextoSintegra = "74"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtInventario), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(CodProduto, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Qde), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Valor), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(CodPosse, 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CNPJPossuidor), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(IEPossuidor, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(UF, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(" ", 45)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 74: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Both dates are digit-filtered text at width 8. Descricao goes into a 53-wide field with no
    ''' Mid cut, so its length depends on Direita alone.
    ''' </summary>
    Function Registro_75(Optional ByVal DtInicio As String = "", Optional ByVal DtFinal As String = "", Optional ByVal CodProduto As String = "", Optional ByVal NCM As String = "", Optional ByVal Descricao As String = "", Optional ByVal Unidade As String = "", Optional ByVal AliquotaIPI As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal BaseICMSST As String = "") As Boolean Implements TalroLioSintegra.Registro_75
        Try
            Me.TextoSintegra = "75"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtInicio), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtFinal), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(CodProduto, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(NCM, 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Descricao, 53)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Unidade, 6)
            ' The three rates go through SoNumero at widths 5, 4 and 5, so any separator they
            ' contain is handled there and not by FormataValor.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(AliquotaIPI), 5)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(AliquotaICMS), 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ReduzICMS), 5)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BaseICMSST), 13)

            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 75: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' The Double amounts are converted implicitly to text before SoNumero, as in Registro_51.
    ''' Modelo and Nota are filtered, while Serie and SubSerie are kept as given at width 2 each.
    ''' </summary>
    Function Registro_76(Optional ByVal CNPJ As String = "", Optional ByVal Inscricao As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Nota As String = "", Optional ByVal CFOP As String = "", Optional ByVal TpReceita As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Estado As String = "", Optional ByVal Total As Double = 0, Optional ByVal BaseICMS As Double = 0, Optional ByVal ValorICMS As Double = 0, Optional ByVal Isenta As Double = 0, Optional ByVal Outras As Double = 0, Optional ByVal Aliquota As Double = 0, Optional ByVal Situacao As String = "") As Boolean Implements TalroLioSintegra.Registro_76
        Try
            Me.TextoSintegra = "76"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CNPJ), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Inscricao, 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Modelo), 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Serie, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SubSerie, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Nota), 10)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CFOP), 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(TpReceita), 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(DtEmissao), 8)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Estado, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Total), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BaseICMS), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Isenta), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Outras), 12)
            ' Aliquota is a Double given a two-character field, so a value such as 17 fits but
            ' 17.5 depends on what SoNumero keeps.
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Aliquota), 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Situacao, 1)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)

        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 76: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Every numeric field is digit-filtered and given a width, while CodServico is kept as given
    ''' at width 11. The last two fields are CNPJMF at 14 and CodUSuario at 10.
    ''' </summary>
    Function Registro_77(Optional ByVal CNPJ As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Nota As String = "", Optional ByVal CFOP As String = "", Optional ByVal TpReceita As String = "", Optional ByVal NumItem As String = "", Optional ByVal CodServico As String = "", Optional ByVal Qde As String = "", Optional ByVal ValorServico As String = "", Optional ByVal ValorDesconto As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal CNPJMF As String = "", Optional ByVal CodUSuario As String = "") As Boolean Implements TalroLioSintegra.Registro_77
        Try
            Me.TextoSintegra = "77"
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CNPJ), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Modelo), 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Serie, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(SubSerie, 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Nota), 10)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CFOP), 4)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(TpReceita), 1)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(NumItem), 3)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(CodServico, 11)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(Qde), 13)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorServico), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(ValorDesconto), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(BaseICMS), 12)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(AliquotaICMS), 2)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CNPJMF), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.Direita(Me.SoNumero(CodUSuario), 10)
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 77: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' The counts arrive as text and are written only when positive, so the caller decides the
    ''' totals. Nothing here counts the lines already in the file.
    ''' </summary>
    Function Registro_90(Optional ByVal CNPJ As String = "", Optional ByVal Inscricao As String = "", Optional ByVal Tipo50 As String = "", Optional ByVal Tipo54 As String = "", Optional ByVal Tipo60 As String = "", Optional ByVal Tipo75 As String = "", Optional ByVal Tipo88 As String = "", Optional ByVal TotalRegistroArquivo As String = "") As Boolean Implements TalroLioSintegra.Registro_90
        Try
            Me.TextoSintegra = "90"
            ' CNPJ and Inscricao are formatted exactly as in Registro_10, through LpNumero and
            ' then ZeroEsquerda at width 14.
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(CNPJ), 14)
            Me.TextoSintegra = Me.TextoSintegra & Me.ZeroEsquerda(Me.LpNumero(Inscricao), 14)
            ' One pair of type (2) and count (8) for each type the file holds, then 99 with the
            ' file's total. Six pairs fit before position 126, which holds the number of 90 lines.
            Dim Tipos() As String = {"50", "54", "60", "75", "88"}
            ' Totais is parallel to Tipos by index. Adding a record type means adding to both
            ' arrays and raising the loop bound of 4.
            Dim Totais() As String = {Tipo50, Tipo54, Tipo60, Tipo75, Tipo88}
            For i As Integer = 0 To 4
                ' Val gives 0 for empty or non-numeric text, so that type is left out instead of
                ' being written with a zero count. For example, with Tipo50 "12", Tipo54 "0" and
                ' the rest empty, only the pair 50 plus the count 12 at width 8 is appended.
                If Val(Me.LpNumero(Totais(i))) > 0 Then Me.TextoSintegra = Me.TextoSintegra & Tipos(i) & Me.ZeroEsquerda(Me.LpNumero(Totais(i)), 8)
            Next
            ' The 99 pair is always appended, even when TotalRegistroArquivo is empty.
            Me.TextoSintegra = Me.TextoSintegra & "99" & Me.ZeroEsquerda(Me.LpNumero(TotalRegistroArquivo), 8)
            ' With the example above, the line is 2 + 14 + 14 = 30 characters, plus 10 for the 50
            ' pair and 10 for the 99 pair, giving 50 before Direita widens it to 125. The "1" is
            ' then appended after that.
            Me.TextoSintegra = Me.Direita(Me.TextoSintegra, 125) & "1"
            Me.GravaArquivo(Me.ArquivoSintegra, Me.TextoSintegra)
        Catch objException As Exception
            MsgBox("Erro no sistema Função Registro 90: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Reads ArquivoNFe whole and ArquivoECF line by line. It writes the NFe text followed by the
    ''' kept ECF lines to a new file in the folder given by Registro("Local", "", "PAF", False), and
    ''' returns that path.
    ''' </summary>
    Public Function UnirECFNFe(ByVal ArquivoNFe As String, ByVal ArquivoECF As String) As String Implements TalroLioSintegra.UnirECFNFe
        ' Declared outside the Try so that both reads can share one variable. It starts as
        ' Nothing, and the Close below depends on that.
        Dim objArquivo As StreamReader = Nothing
        Try
            ' The empty result is set first, so every path that leaves through the Catch returns
            ' an empty string.
            UnirECFNFe = ""

            ' The name is built from Now here and again at the write, and each Format call reads
            ' the clock separately. The file checked and deleted here matches the output name only
            ' when both readings format to the same text.
            If File.Exists(Registro("Local", "", "PAF", False) & "POL1552011" & Format(Now, "ddMMyyyyhhMMss") & ".Txt") Then
                File.Delete(Registro("Local", "", "PAF", False) & "POL1552011" & Format(Now, "ddMMyyyyhhMMss") & ".Txt")
            End If
            Dim ArquivoNFeTemp, ArquivoECFTemp, Retorno As String
            ArquivoECFTemp = ""
            ArquivoNFeTemp = ""
            Retorno = ""

            If File.Exists(ArquivoNFe) Then
                ' Both files are read with UTF7 encoding, so any change to how they are written
                ' must match it.
                objArquivo = New StreamReader(ArquivoNFe, System.Text.Encoding.UTF7)
                ' The NFe text is kept unchanged, including its own line breaks, and goes first in
                ' the output.
                Retorno = objArquivo.ReadToEnd
            End If
            ' When ArquivoNFe does not exist, objArquivo is still Nothing here, so this call
            ' raises and the Catch returns an empty string. A missing NFe file therefore produces
            ' no output.
            objArquivo.Close()

            If File.Exists(ArquivoECF) Then
                objArquivo = New StreamReader(ArquivoECF, System.Text.Encoding.UTF7)
                ' This first ReadLine is discarded, because the loop overwrites ArquivoECFTemp
                ' before using it, so the ECF file's first line never reaches the output.
                ArquivoECFTemp = objArquivo.ReadLine
                ' Peek returns -1 at the end of the stream, which ends the loop after the last
                ' line.
                While (objArquivo.Peek > 0)
                    ArquivoECFTemp = objArquivo.ReadLine
                    ' Substring(0, 2) raises on a line shorter than two characters, and the Catch
                    ' then returns an empty string for the whole merge.
                    If (ArquivoECFTemp.Substring(0, 2) = "10") Or (ArquivoECFTemp.Substring(0, 2) = "11") Then
                        'São linhas Para desprezar
                    Else
                        ' Each kept ECF line is given CR LF explicitly, so the output uses that
                        ' line break whatever the source file used.
                        ArquivoNFeTemp &= ArquivoECFTemp & Chr(13) & Chr(10)
                    End If
                End While
            End If

            ' The path is assigned before the write. If GravaArquivo raises, the Catch resets it
            ' to an empty string, so a returned path always follows a write that did not raise.
            UnirECFNFe = Registro("Local", "", "PAF", False) & "POL1552011" & Format(Now, "ddMMyyyyhhMMss") & ".Txt"
            ' The NFe text and the ECF lines are joined with nothing between them. If the NFe text
            ' does not end in a line break, the first kept ECF line continues its last line.
            Me.GravaArquivo(UnirECFNFe, Retorno & ArquivoNFeTemp)

        Catch objException As Exception

            ' Any exception, from missing input to a short ECF line, ends here with an empty
            ' string and no message shown.
            UnirECFNFe = ""
        End Try
    End Function
End Class
