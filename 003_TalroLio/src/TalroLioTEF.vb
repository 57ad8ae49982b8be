' Declares a contract of read-write properties, mostly Strings with some Integer and Boolean ones,
' plus six methods that each return a Boolean. Amounts and receipt numbers are passed as Strings,
' both in TEFValor and TEFCupom and in the TEFTransacao and TEFImprime arguments.
Option Explicit On
Option Strict Off

Public Interface TalroLioTEF

    'Propriedades 
    Property Mensagem() As String
    Property Resposta() As String
    Property Requisicao() As String
    Property Identifica() As String
    Property TEFNsu() As String
    Property TEFRede() As String
    Property TEFCupom() As String
    Property TEFValor() As String
    Property TEFBackup() As Boolean
    Property OperacaoTEF() As String
    Property TEFVia() As Integer
    Property TemTEF() As Boolean
    Property TEFLinha() As Integer
    Property TEFTempo() As Integer
    Property Transacao() As Boolean
    ''' <summary>
    ''' Finalizado is a String, unlike the Boolean Transacao and TemTEF, so callers compare its text
    ''' instead of testing it as a flag.
    ''' </summary>
    Property Finalizado() As String
    Property TEFImpressora() As String

    Function TEFLimpa() As Boolean
    Function TEFConfirma() As Boolean
    Function TEFNCConfirma() As Boolean
    ''' <summary>
    ''' Omitting Tipo sends "CRT". Valor and Cupom default to empty strings.
    ''' </summary>
    Function TEFTransacao(Optional ByVal Tipo As String = "CRT", Optional ByVal Valor As String = "", Optional ByVal Cupom As String = "") As Boolean
    ''' <summary>
    ''' When Gerencial is omitted, it is False.
    ''' </summary>
    Function TEFImprime(Optional ByVal CodPagamento As String = "", Optional ByVal Pagamento As String = "", Optional ByVal Valor As String = "", Optional ByVal Cupom As String = "", Optional ByVal Gerencial As Boolean = False) As Boolean
    Function TEFAtiva() As Boolean

End Interface
