' Declares a contract for writing tax-reporting records, with one method for each record type and
' two read-write String properties beside them. Each record method takes that record's fields as
' optional parameters and returns a Boolean. Because every record parameter is optional, a call
' with no arguments compiles and passes empty strings or zeros, so no compile-time check requires
' any field to be filled. The caller supplies all values, including the per-type counts in record
' 90. UnirECFNFe is the only member that returns something other than a Boolean.
Option Strict Off
Option Explicit On
''' <summary>
''' Contract for writing the state tax-reporting records, one method per record type. Most fields
''' are strings the caller formats itself. The amounts of records 50, 51, 53, 55 and 76 are typed as
''' Double instead.
''' </summary>
Public Interface TalroLioSintegra
    
    ''' <summary>
    ''' A read-write String. The contract fixes only its type, so any rule about when it is set,
    ''' relative to the record calls, belongs to the implementing class.
    ''' </summary>
    Property TextoSintegra() As String
    ''' <summary>
    ''' Also a read-write String, like TextoSintegra. Nothing in the interface ties the two
    ''' properties together.
    ''' </summary>
    Property ArquivoSintegra() As String

    ''' <summary>
    ''' All eleven fields are Strings, including the period dates DtInicio and DtFinal, so the
    ''' caller chooses their date format. In a positional call, DtInicio comes before DtFinal, and
    ''' the three identifier codes follow in the order IdentificaConvenio, IdentificaNatureza,
    ''' Finalidade.
    ''' </summary>
    Function Registro_10(Optional ByVal CNPJ As String = "", _
                     Optional ByVal Inscricao As String = "", _
                     Optional ByVal Razao As String = "", _
                     Optional ByVal Cidade As String = "", _
                     Optional ByVal Estado As String = "", _
                     Optional ByVal Fax As String = "", _
                     Optional ByVal DtInicio As String = "", _
                     Optional ByVal DtFinal As String = "", _
                     Optional ByVal IdentificaConvenio As String = "", _
                     Optional ByVal IdentificaNatureza As String = "", _
                     Optional ByVal Finalidade As String = "") As Boolean

    ''' <summary>
    ''' Seven String fields. Numero and CEP are Strings too, so leading zeros pass through exactly
    ''' as the caller wrote them.
    ''' </summary>
    Function Registro_11(Optional ByVal Endereco As String = "", _
                         Optional ByVal Numero As String = "", _
                         Optional ByVal Complemento As String = "", _
                         Optional ByVal Bairro As String = "", _
                         Optional ByVal CEP As String = "", _
                         Optional ByVal Contato As String = "", _
                         Optional ByVal Telefone As String = "") As Boolean

    ''' <summary>
    ''' Total defaults to the integer 0 and the other amounts to the Decimal literal 0D. Both
    ''' convert to 0.0 as Double, so an omitted amount is passed as zero, not blank. Double cannot
    ''' hold most cent values exactly; for example, 0.1 + 0.2 is not 0.3. Round amounts before
    ''' formatting them.
    ''' </summary>
    Function Registro_50(Optional ByVal CNPJ As String = "", _
                     Optional ByVal Inscricao As String = "", _
                     Optional ByVal DtEmissao As String = "", _
                     Optional ByVal Estado As String = "", _
                     Optional ByVal Modelo As String = "", _
                     Optional ByVal Serie As String = "", _
                     Optional ByVal Nota As String = "", _
                     Optional ByVal CFOP As String = "", _
                     Optional ByVal EmitentePT As String = "", _
                     Optional ByVal Total As Double = 0, _
                     Optional ByVal BaseICMS As Double = 0D, _
                     Optional ByVal ValorICMS As Double = 0D, _
                     Optional ByVal Isenta As Double = 0D, _
                     Optional ByVal Outras As Double = 0D, _
                     Optional ByVal Aliquota As Double = 0D, _
                     Optional ByVal Situacao As String = "") As Boolean

    ''' <summary>
    ''' Unlike Registro_50, this method has no Modelo or EmitentePT parameter, so a positional
    ''' argument list copied from a Registro_50 call shifts. The fifth value, meant for Modelo,
    ''' lands in Serie. Brancos sits between Outras and Situacao, so a positional call that skips it
    ''' still needs an empty slot, as in "..., Outras, , Situacao". Total defaults to 0D here rather
    ''' than the integer 0 used in record 50, and both become 0.0.
    ''' </summary>
    Function Registro_51(Optional ByVal CNPJ As String = "", _
                     Optional ByVal Inscricao As String = "", _
                     Optional ByVal DtEmissao As String = "", _
                     Optional ByVal Estado As String = "", _
                     Optional ByVal Serie As String = "", _
                     Optional ByVal Nota As String = "", _
                     Optional ByVal CFOP As String = "", _
                     Optional ByVal Total As Double = 0D, _
                     Optional ByVal ValorIPI As Double = 0D, _
                     Optional ByVal Isenta As Double = 0D, _
                     Optional ByVal Outras As Double = 0D, _
                     Optional ByVal Brancos As String = "", _
                     Optional ByVal Situacao As String = "") As Boolean

    ''' <summary>
    ''' The trailing parameter is named Branco here but Brancos in records 51, 56, 60M, 60R, 61, 61R
    ''' and 74. This matters for callers using named arguments.
    ''' </summary>
    Function Registro_53(Optional ByVal CNPJ As String = "", _
                     Optional ByVal Inscricao As String = "", _
                     Optional ByVal DtEmissao As String = "", _
                     Optional ByVal Estado As String = "", _
                     Optional ByVal Modelo As String = "", _
                     Optional ByVal Serie As String = "", _
                     Optional ByVal Nota As String = "", _
                     Optional ByVal CFOP As String = "", _
                     Optional ByVal EmitentePT As String = "", _
                     Optional ByVal BaseICMSst As Double = 0D, _
                     Optional ByVal ValorICMSst As Double = 0D, _
                     Optional ByVal Despesa As Double = 0D, _
                     Optional ByVal Situacao As String = "", _
                     Optional ByVal CodAntecipacao As String = "", _
                     Optional ByVal Branco As String = "") As Boolean


    ''' <summary>
    ''' Every value here is a String, unlike the amounts in record 50. The caller therefore does the
    ''' decimal formatting, and an omitted value arrives empty rather than as zero.
    ''' </summary>
    Function Registro_54(Optional ByVal CNPJ As String = "", _
                         Optional ByVal Modelo As String = "", _
                         Optional ByVal Serie As String = "", _
                         Optional ByVal Nota As String = "", _
                         Optional ByVal CFOP As String = "", _
                         Optional ByVal CST As String = "", _
                         Optional ByVal NumeroItem As String = "", _
                         Optional ByVal CodProduto As String = "", _
                         Optional ByVal Quantidade As String = "", _
                         Optional ByVal ValorProduto As String = "", _
                         Optional ByVal Desconto As String = "", _
                         Optional ByVal BaseICMS As String = "", _
                         Optional ByVal BaseICMSSubstituicao As String = "", _
                         Optional ByVal IPI As String = "", _
                         Optional ByVal AliquotaICMS As String = "") As Boolean

    ''' <summary>
    ''' ValorGNRE is the only Double in this record, so omitting it passes 0.0, while every other
    ''' omitted field passes an empty string.
    ''' </summary>
    Function Registro_55(Optional ByVal CNPJ As String = "", _
                         Optional ByVal Inscricao As String = "", _
                         Optional ByVal DtGNRE As String = "", _
                         Optional ByVal Estado As String = "", _
                         Optional ByVal EstadoFavorecido As String = "", _
                         Optional ByVal BancoGNRE As String = "", _
                         Optional ByVal AgenciaGNRE As String = "", _
                         Optional ByVal NumeroGNRE As String = "", _
                         Optional ByVal ValorGNRE As Double = 0D, _
                         Optional ByVal DtVencimento As String = "", _
                         Optional ByVal Mes As String = "", _
                         Optional ByVal NumeroConvenio As String = "") As Boolean

    ''' <summary>
    ''' AliquotaIPI is a String here, while ValorIPI in Registro_51 is a Double, so an IPI figure
    ''' passed to both records is converted differently. Callers using named arguments must write
    ''' CNPJConsessionaria exactly as declared.
    ''' </summary>
    Function Registro_56(Optional ByVal CNPJ As String = "", _
                         Optional ByVal Modelo As String = "", _
                         Optional ByVal Serie As String = "", _
                         Optional ByVal Nota As String = "", _
                         Optional ByVal CFOP As String = "", _
                         Optional ByVal CST As String = "", _
                         Optional ByVal NumItem As String = "", _
                         Optional ByVal CodProduto As String = "", _
                         Optional ByVal TpOperacao As String = "", _
                         Optional ByVal CNPJConsessionaria As String = "", _
                         Optional ByVal AliquotaIPI As String = "", _
                         Optional ByVal Chassi As String = "", _
                         Optional ByVal Brancos As String = "") As Boolean

    ''' <summary>
    ''' Every field is a String, including the counters and the VendaBruta and TotalGeral amounts.
    ''' The caller must pad or format them, and an omitted counter arrives empty rather than as
    ''' zero.
    ''' </summary>
    Function Registro_60M(Optional ByVal DtEmissao As String = "", _
                          Optional ByVal SerieECF As String = "", _
                          Optional ByVal NumeroECF As String = "", _
                          Optional ByVal Modelo As String = "", _
                          Optional ByVal CooInicioDia As String = "", _
                          Optional ByVal CooFinalDia As String = "", _
                          Optional ByVal ContadorReducaoZ As String = "", _
                          Optional ByVal ContadorReinicio As String = "", _
                          Optional ByVal VendaBruta As String = "", _
                          Optional ByVal TotalGeral As String = "", _
                          Optional ByVal Brancos As String = "") As Boolean

    ''' <summary>
    ''' DtEmissao and SerieECF are the first two parameters here, as in 60M, 60D, 60I and 60R, so
    ''' the same leading pair of arguments can be reused across all five record calls.
    ''' </summary>
    Function Registro_60A(Optional ByVal DtEmissao As String = "", _
                          Optional ByVal SerieECF As String = "", _
                          Optional ByVal SituacaoTributaria As String = "", _
                          Optional ByVal ValorAcumulado As String = "") As Boolean

    ''' <summary>
    ''' Positions one to seven match Registro_60R exactly. Only the eighth differs: ValorICMS here
    ''' and Brancos there. Swapping one positional call for the other therefore sends the ICMS value
    ''' into Brancos, or the reverse.
    ''' </summary>
    Function Registro_60D(Optional ByVal DtEmissao As String = "", _
                          Optional ByVal SerieECF As String = "", _
                          Optional ByVal CodProduto As String = "", _
                          Optional ByVal Quantidade As String = "", _
                          Optional ByVal ValorLiquido As String = "", _
                          Optional ByVal BaseICMS As String = "", _
                          Optional ByVal SituacaoTributaria As String = "", _
                          Optional ByVal ValorICMS As String = "") As Boolean

    ''' <summary>
    ''' Modelo, Coo and NumeroItem come right after SerieECF. CodProduto is therefore the sixth
    ''' argument here but the third in Registro_60D, so positional calls cannot be reused between
    ''' the two.
    ''' </summary>
    Function Registro_60I(Optional ByVal DtEmissao As String = "", _
                          Optional ByVal SerieECF As String = "", _
                          Optional ByVal Modelo As String = "", _
                          Optional ByVal Coo As String = "", _
                          Optional ByVal NumeroItem As String = "", _
                          Optional ByVal CodProduto As String = "", _
                          Optional ByVal Quantidade As String = "", _
                          Optional ByVal ValorLiquido As String = "", _
                          Optional ByVal BaseICMS As String = "", _
                          Optional ByVal SituacaoTributaria As String = "", _
                          Optional ByVal ValorICMS As String = "") As Boolean

    ''' <summary>
    ''' Brancos is the last parameter, so leaving it out shifts no other field. It then receives an
    ''' empty string.
    ''' </summary>
    Function Registro_60R(Optional ByVal DtEmissao As String = "", _
                          Optional ByVal SerieECF As String = "", _
                          Optional ByVal CodProduto As String = "", _
                          Optional ByVal Quantidade As String = "", _
                          Optional ByVal ValorLiquido As String = "", _
                          Optional ByVal BaseICMS As String = "", _
                          Optional ByVal SituacaoTributaria As String = "", _
                          Optional ByVal Brancos As String = "") As Boolean

    ''' <summary>
    ''' Callers using named arguments must write ValotTotal exactly as declared. Renaming the
    ''' parameter breaks them at compile time.
    ''' </summary>
    Function Registro_61(Optional ByVal DtEmissao As String = "", _
                         Optional ByVal Modelo As String = "", _
                         Optional ByVal Serie As String = "", _
                         Optional ByVal SubSerie As String = "", _
                         Optional ByVal NumeroInicio As String = "", _
                         Optional ByVal NumeroFinal As String = "", _
                         Optional ByVal ValotTotal As String = "", _
                         Optional ByVal BaseICMS As String = "", _
                         Optional ByVal ValorICMS As String = "", _
                         Optional ByVal Isenta As String = "", _
                         Optional ByVal Outras As String = "", _
                         Optional ByVal Aliquota As String = "", _
                         Optional ByVal Brancos As String = "") As Boolean

    ''' <summary>
    ''' The quantity parameter is named Qde here, as in records 74 and 77, but Quantidade in 54, 60D
    ''' and 60I. A named argument Quantidade:= therefore fails to compile against this method.
    ''' </summary>
    Function Registro_61R(Optional ByVal DtEmissao As String = "", _
                          Optional ByVal CodProduto As String = "", _
                          Optional ByVal Qde As String = "", _
                          Optional ByVal ValorProduto As String = "", _
                          Optional ByVal BaseICMS As String = "", _
                          Optional ByVal Aliquota As String = "", _
                          Optional ByVal Brancos As String = "") As Boolean

    ''' <summary>
    ''' Record 70 takes its amounts as Strings, while records 50 and 76, whose leading fields are
    ''' similar, take Doubles, so an amount passed here must already be formatted text. Its total is
    ''' named ValorTotal, so a named argument that compiles here does not compile against
    ''' Registro_61, whose parameter is ValotTotal.
    ''' </summary>
    Function Registro_70(Optional ByVal CNPJ As String = "", _
                         Optional ByVal Inscricao As String = "", _
                         Optional ByVal DtEmissao As String = "", _
                         Optional ByVal Estado As String = "", _
                         Optional ByVal Modelo As String = "", _
                         Optional ByVal Serie As String = "", _
                         Optional ByVal SubSerie As String = "", _
                         Optional ByVal Nota As String = "", _
                         Optional ByVal CFOP As String = "", _
                         Optional ByVal ValorTotal As String = "", _
                         Optional ByVal BaseICMS As String = "", _
                         Optional ByVal ValorICMS As String = "", _
                         Optional ByVal IsentoNaoTributado As String = "", _
                         Optional ByVal OutrosValores As String = "", _
                         Optional ByVal ModoFrete As String = "", _
                         Optional ByVal Situacao As String = "") As Boolean

    ''' <summary>
    ''' This is the only record method that takes no fields from the caller.
    ''' </summary>
    Function Registro_71() As Boolean

    ''' <summary>
    ''' This record has UF and no Estado parameter, so a named Estado:= argument does not compile
    ''' here. Qde and Valor are Strings, and DtInventario is its only date field.
    ''' </summary>
    Function Registro_74(Optional ByVal DtInventario As String = "", _
                         Optional ByVal CodProduto As String = "", _
                         Optional ByVal Qde As String = "", _
                         Optional ByVal Valor As String = "", _
                         Optional ByVal CodPosse As String = "", _
                         Optional ByVal CNPJPossuidor As String = "", _
                         Optional ByVal IEPossuidor As String = "", _
                         Optional ByVal UF As String = "", _
                         Optional ByVal Brancos As String = "") As Boolean

    ''' <summary>
    ''' DtInicio and DtFinal repeat the names and order of Registro_10's period parameters. Every
    ''' aliquota, reduction and base value is a String, so the caller formats the decimals itself.
    ''' </summary>
    Function Registro_75(Optional ByVal DtInicio As String = "", _
                         Optional ByVal DtFinal As String = "", _
                         Optional ByVal CodProduto As String = "", _
                         Optional ByVal NCM As String = "", _
                         Optional ByVal Descricao As String = "", _
                         Optional ByVal Unidade As String = "", _
                         Optional ByVal AliquotaIPI As String = "", _
                         Optional ByVal AliquotaICMS As String = "", _
                         Optional ByVal ReduzICMS As String = "", _
                         Optional ByVal BaseICMSST As String = "") As Boolean

    ''' <summary>
    ''' As in record 50, the amounts are Double with a 0D default, so an omitted amount becomes 0.0
    ''' and needs rounding before it is formatted.
    ''' </summary>
    Function Registro_76(Optional ByVal CNPJ As String = "", _
                         Optional ByVal Inscricao As String = "", _
                         Optional ByVal Modelo As String = "", _
                         Optional ByVal Serie As String = "", _
                         Optional ByVal SubSerie As String = "", _
                         Optional ByVal Nota As String = "", _
                         Optional ByVal CFOP As String = "", _
                         Optional ByVal TpReceita As String = "", _
                         Optional ByVal DtEmissao As String = "", _
                         Optional ByVal Estado As String = "", _
                         Optional ByVal Total As Double = 0D, _
                         Optional ByVal BaseICMS As Double = 0D, _
                         Optional ByVal ValorICMS As Double = 0D, _
                         Optional ByVal Isenta As Double = 0D, _
                         Optional ByVal Outras As Double = 0D, _
                         Optional ByVal Aliquota As Double = 0D, _
                         Optional ByVal Situacao As String = "") As Boolean
    ''' <summary>
    ''' Visual Basic identifiers are not case-sensitive, so a named argument written CodUsuario:=
    ''' binds to CodUSuario. This record has no Inscricao, so positional arguments copied from
    ''' Registro_76 shift by one from Modelo onward. Every amount, including ValorServico and
    ''' ValorDesconto, is a String, unlike the Double amounts of record 76.
    ''' </summary>
    Function Registro_77(Optional ByVal CNPJ As String = "", _
                         Optional ByVal Modelo As String = "", _
                         Optional ByVal Serie As String = "", _
                         Optional ByVal SubSerie As String = "", _
                         Optional ByVal Nota As String = "", _
                         Optional ByVal CFOP As String = "", _
                         Optional ByVal TpReceita As String = "", _
                         Optional ByVal NumItem As String = "", _
                         Optional ByVal CodServico As String = "", _
                         Optional ByVal Qde As String = "", _
                         Optional ByVal ValorServico As String = "", _
                         Optional ByVal ValorDesconto As String = "", _
                         Optional ByVal BaseICMS As String = "", _
                         Optional ByVal AliquotaICMS As String = "", _
                         Optional ByVal CNPJMF As String = "", _
                         Optional ByVal CodUSuario As String = "") As Boolean

    ''' <summary>
    ''' The counts arrive as caller-supplied strings. Nothing in this contract reports how many
    ''' records of each type were written, so the caller must tally every type and the file total
    ''' itself.
    ''' </summary>
    Function Registro_90(Optional ByVal CNPJ As String = "", _
                         Optional ByVal Inscricao As String = "", _
                         Optional ByVal Tipo50 As String = "", _
                         Optional ByVal Tipo54 As String = "", _
                         Optional ByVal Tipo60 As String = "", _
                         Optional ByVal Tipo75 As String = "", _
                         Optional ByVal Tipo88 As String = "", _
                         Optional ByVal TotalRegistroArquivo As String = "") As Boolean
    ''' <summary>
    ''' Both arguments are required. The result is a String, not the Boolean the record methods
    ''' return.
    ''' </summary>
    Function UnirECFNFe( _
    ByVal ArquivoNFe As String, _
    ByVal ArquivoECF As String _
    ) As String

End Interface
