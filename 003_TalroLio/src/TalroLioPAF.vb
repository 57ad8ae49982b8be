' Declares the contract for a PAF file generator. Its read-write properties hold text, a file
' path, an EAD record and a key pair. The functions come in groups: seven Arquivo_R functions
' numbered R01 to R07, Abrir/Enviar/Fechar triples for product and stock files, a developer and
' executable identification group, and helpers for keys, MD5, signing and pre-sale lookups. Every
' field is a String, so callers format numbers, dates and times before calling. Option Strict Off
' allows implicit narrowing and late binding in this file, while Option Explicit On still requires
' declared variables.
Option Strict Off
Option Explicit On
Public Interface TalroLioPAF

    ''' <summary>
    ''' The five properties are the interface's only exposed state. Most functions return only
    ''' Boolean, so besides the String results of Gerar_MD5 and the PreVenda functions, these
    ''' properties are its only channel for text, paths or keys.
    ''' </summary>
    Property TextoPAF() As String
    Property ArquivoPAF() As String
    Property RegistroEAD() As String
    ''' <summary>
    ''' Gerar_Chave takes no arguments and returns only Boolean, so through this interface a
    ''' generated key can surface only through ChavePrivada and ChavePublica.
    ''' </summary>
    Property ChavePrivada() As String
    Property ChavePublica() As String

    'Gera o Arquivo PAF
    Function Arquivo_R01( _
            Optional ByVal NumFabricacao As String = "", _
            Optional ByVal MFAdicional As String = "", _
            Optional ByVal TpECF As String = "", _
            Optional ByVal MarcaECF As String = "", _
            Optional ByVal ModeloECF As String = "", _
            Optional ByVal VersaoSB As String = "", _
            Optional ByVal DtInstalacaoSB As String = "", _
            Optional ByVal HrInstalacaoSB As String = "", _
            Optional ByVal NumSequencial As String = "", _
            Optional ByVal CNPJ As String = "", _
            Optional ByVal Inscricao As String = "", _
            Optional ByVal DtInicio As String = "", _
            Optional ByVal DtFim As String = "", _
            Optional ByVal Versao_ERPAF As String = "" _
        ) As Boolean

    ''' <summary>
    ''' Every parameter from here through Enviar_FinalizaIdPAF is Optional. An omitted argument gets
    ''' its declared default, inserted at the call site from this declaration, so an implementation
    ''' can receive an empty string for any field the caller left out.
    ''' </summary>
    Function Arquivo_R02( _
            Optional ByVal NumFabricacao As String = "", _
            Optional ByVal MFAdicional As String = "", _
            Optional ByVal ModeloECF As String = "", _
            Optional ByVal NumUsuario As String = "", _
            Optional ByVal CRZ As String = "", _
            Optional ByVal COO As String = "", _
            Optional ByVal CRO As String = "", _
            Optional ByVal DtMovimento As String = "", _
            Optional ByVal DtEmissao As String = "", _
            Optional ByVal HrEmissao As String = "", _
            Optional ByVal VendaBruta As String = "", _
            Optional ByVal Incidencia_ISSQN As String = "" _
        ) As Boolean


    Function Arquivo_R03( _
            Optional ByVal NumFabricacao As String = "", _
            Optional ByVal MFAdicional As String = "", _
            Optional ByVal ModeloECF As String = "", _
            Optional ByVal NumUsuario As String = "", _
            Optional ByVal CRZ As String = "", _
            Optional ByVal CodigoAliquota As String = "", _
            Optional ByVal ValorTributo As String = "" _
           ) As Boolean

    ''' <summary>
    ''' Indicador_TPDesconto and Indicador_TPAcrescimo default to "V" rather than "". A call that
    ''' passes only a discount or surcharge amount therefore still sends "V" in both indicator
    ''' fields.
    ''' </summary>
    Function Arquivo_R04( _
            Optional ByVal NumFabricacao As String = "", _
            Optional ByVal MFAdicional As String = "", _
            Optional ByVal ModeloECF As String = "", _
            Optional ByVal NumUsuario As String = "", _
            Optional ByVal CCF_CVC_CBP As String = "", _
            Optional ByVal COO As String = "", _
            Optional ByVal DtInicioEmissao As String = "", _
            Optional ByVal SubTotal As String = "", _
            Optional ByVal Desconto_SubTotal As String = "", _
            Optional ByVal Indicador_TPDesconto As String = "V", _
            Optional ByVal Acrescimo_SubTotal As String = "", _
            Optional ByVal Indicador_TPAcrescimo As String = "V", _
            Optional ByVal Total_Liquido As String = "", _
            Optional ByVal Indicador_Cancelamento As String = "", _
            Optional ByVal Cancelamento_Acrescimo_SubTotal As String = "", _
            Optional ByVal Ordem_Aplicacao As String = "", _
            Optional ByVal Nome_Cliente As String = "", _
            Optional ByVal CPF_CNPJ_Cliente As String = "" _
           ) As Boolean

    ''' <summary>
    ''' Four parameters here have non-empty defaults: Indicador_Cancelamento "N",
    ''' Indicador_Trucamento "A", Indicador_Producao "P" and DecValor "2". For example,
    ''' Arquivo_R05(COO:="123", NumItem:="1") arrives with Indicador_Cancelamento "N", DecValor "2"
    ''' and DecQde "".
    ''' </summary>
    Function Arquivo_R05( _
        Optional ByVal NumFabricacao As String = "", _
        Optional ByVal MFAdicional As String = "", _
        Optional ByVal ModeloECF As String = "", _
        Optional ByVal NumUsuario As String = "", _
        Optional ByVal COO As String = "", _
        Optional ByVal CCF_CVC_CBP As String = "", _
        Optional ByVal NumItem As String = "", _
        Optional ByVal CodProduto As String = "", _
        Optional ByVal Descricao As String = "", _
        Optional ByVal Quantidade As String = "", _
        Optional ByVal Unidade As String = "", _
        Optional ByVal Valor_Unitario As String = "", _
        Optional ByVal Desconto_Item As String = "", _
        Optional ByVal Acrescimo_Item As String = "", _
        Optional ByVal Valor_Liquido As String = "", _
        Optional ByVal Total_Parcial As String = "", _
        Optional ByVal Indicador_Cancelamento As String = "N", _
        Optional ByVal Qde_Cancelada As String = "", _
        Optional ByVal Valor_Cancelado As String = "", _
        Optional ByVal Valor_Cancelamento_Acrescimo As String = "", _
        Optional ByVal Indicador_Trucamento As String = "A", _
        Optional ByVal Indicador_Producao As String = "P", _
        Optional ByVal DecQde As String = "", _
        Optional ByVal DecValor As String = "2" _
        ) As Boolean

    Function Arquivo_R06( _
            Optional ByVal NumFabricacao As String = "", _
            Optional ByVal MFAdicional As String = "", _
            Optional ByVal ModeloECF As String = "", _
            Optional ByVal NumUsuario As String = "", _
            Optional ByVal COO As String = "", _
            Optional ByVal GNF As String = "", _
            Optional ByVal GRG As String = "", _
            Optional ByVal CDC As String = "", _
            Optional ByVal Denominacao As String = "", _
            Optional ByVal DtFimEmissao As String = "", _
            Optional ByVal HrFimEmissao As String = "" _
        ) As Boolean

    Function Arquivo_R07( _
        Optional ByVal NumFabricacao As String = "", _
        Optional ByVal MFAdicional As String = "", _
        Optional ByVal ModeloECF As String = "", _
        Optional ByVal NumUsuario As String = "", _
        Optional ByVal COO As String = "", _
        Optional ByVal CCF As String = "", _
        Optional ByVal GNF As String = "", _
        Optional ByVal Meio_Pagamento As String = "", _
        Optional ByVal Valor_Pago As String = "", _
        Optional ByVal Indicador_Estorno As String = "", _
        Optional ByVal Valor_Estornado As String = "" _
        ) As Boolean

    ''' <summary>
    ''' These three functions mirror the three ArquivoEstoque functions below, and both Fechar_
    ''' functions take the same CNPJ, IE and TotalRegistro Strings. The interface itself enforces no
    ''' order among the Abrir_, Enviar_ and Fechar_ calls, so sequencing is left to callers and
    ''' implementations.
    ''' </summary>
    Function Abrir_ArquivoProduto( _
            Optional ByVal CNPJ As String = "", _
            Optional ByVal IE As String = "", _
            Optional ByVal IM As String = "", _
            Optional ByVal Razao As String = "" _
        ) As Boolean

    ''' <summary>
    ''' Each call carries a single CodProduto with its own CNPJ argument, separate from the one
    ''' given to Abrir_ArquivoProduto. TotalRegistro on the closing call is likewise a
    ''' caller-supplied String, not a count the interface keeps.
    ''' </summary>
    Function Enviar_ArquivoProduto( _
            Optional ByVal CNPJ As String = "", _
            Optional ByVal CodProduto As String = "", _
            Optional ByVal Descricao As String = "", _
            Optional ByVal Unidade As String = "", _
            Optional ByVal IAT As String = "", _
            Optional ByVal IPPT As String = "", _
            Optional ByVal Situacao As String = "", _
            Optional ByVal Aliquota As String = "", _
            Optional ByVal Valor As String = "" _
        ) As Boolean

    Function Fechar_ArquivoProduto( _
            Optional ByVal CNPJ As String = "", _
            Optional ByVal IE As String = "", _
            Optional ByVal TotalRegistro As String = "" _
        ) As Boolean

    Function Abrir_ArquivoEstoque( _
            Optional ByVal CNPJ As String = "", _
            Optional ByVal IE As String = "", _
            Optional ByVal IM As String = "", _
            Optional ByVal Razao As String = "" _
        ) As Boolean

    Function Enviar_ArquivoEstoque( _
            Optional ByVal CNPJ As String = "", _
            Optional ByVal CodProduto As String = "", _
            Optional ByVal Descricao As String = "", _
            Optional ByVal Unidade As String = "", _
            Optional ByVal Sinal As String = "", _
            Optional ByVal Quantidade As String = "", _
            Optional ByVal DtEstoque As String = "" _
        ) As Boolean

    ''' <summary>
    ''' Written on one line, but it takes the same three optional parameters as
    ''' Fechar_ArquivoProduto.
    ''' </summary>
    Function Fechar_ArquivoEstoque(Optional ByVal CNPJ As String = "", Optional ByVal IE As String = "", Optional ByVal TotalRegistro As String = "") As Boolean

    Function Enviar_PAFDesenvolve( _
            Optional ByVal CNPJDesenvolvedor As String = "", _
            Optional ByVal IE As String = "", _
            Optional ByVal IM As String = "", _
            Optional ByVal RazaoDesenvolvedor As String = "" _
        ) As Boolean

    Function Enviar_IdentificaPAF( _
            Optional ByVal NumeroLaudo As String = "", _
            Optional ByVal NomePAF As String = "", _
            Optional ByVal VersaoPAF As String = "" _
        ) As Boolean

    ''' <summary>
    ''' CodigoMD5 is a caller-supplied String. Gerar_MD5 below returns a String from its Arquivo
    ''' argument, so a caller can pass that result here.
    ''' </summary>
    Function Enviar_ExecutavelPAF( _
            Optional ByVal NomeExecutavel As String = "", _
            Optional ByVal CodigoMD5 As String = "" _
        ) As Boolean

    Function Enviar_FinalizaIdPAF( _
            Optional ByVal CNPJ As String = "", _
            Optional ByVal IE As String = "", _
            Optional ByVal TotalRegistro As String = "" _
        ) As Boolean

    ''' <summary>
    ''' Unlike the record functions, all fourteen of its parameters are required. Its ChavePublica
    ''' and ChavePrivada parameters are independent of the same-named properties, so keys must be
    ''' passed explicitly on each call.
    ''' </summary>
    Function Arquivo_WinPAF(ByVal Serie As String, _
                            ByVal GdeTotal As String, _
                            ByVal ChavePublica As String, _
                            ByVal ChavePrivada As String, _
                            ByVal Md5 As String, _
                            ByVal CNPJd As String, _
                            ByVal IEd As String, _
                            ByVal IMd As String, _
                            ByVal Razaod As String, _
                            ByVal Aplicativo As String, _
                            ByVal Versao As String, _
                            ByVal Laudo As String, _
                            ByVal Endereco As String, _
                            ByVal MD5Txt As String) As Boolean

    Function Gerar_Chave() As Boolean
    Function Gerar_MD5(ByVal Arquivo As String) As String
    ''' <summary>
    ''' Assinatura is the only member returning Integer, so an implementation can report more than a
    ''' pass/fail outcome for the Arquivo it is given.
    ''' </summary>
    Function Assinatura(ByVal Arquivo As String) As Integer
    Function PreVendaAtual(ByVal Diretorio As String) As String
    ''' <summary>
    ''' PreVendaAberta alone takes Diretorio ByRef, so an implementation may reassign the caller's
    ''' variable. If the caller passes an expression rather than a variable, any such change is
    ''' discarded.
    ''' </summary>
    Function PreVendaAberta(ByRef Diretorio As String) As String
    ''' <summary>
    ''' DataMovimento defaults to "", so PreVendaAntiga(dir) arrives with an empty date. Like
    ''' PreVendaAtual, it takes Diretorio ByVal and cannot change the caller's variable.
    ''' </summary>
    Function PreVendaAntiga(ByVal Diretorio As String, Optional ByVal DataMovimento As String = "") As String

End Interface
