' Declares the contract for driving a fiscal receipt printer. It covers opening a port, fiscal,
' non-fiscal and linked receipts, cash entries and withdrawals, cancellations, daily readings and
' reductions, memory exports and registry files. Commands return a Boolean for success and queries
' return Strings. The properties expose counters, device identity, integer status values and
' company data as shared instance state.
Imports System.IO.Ports
Imports Microsoft.VisualBasic
Public Interface TalroLioECF
    Function Abrir_Porta(Optional ByVal Porta As String = "") As Boolean
    ''' <summary>
    ''' The drawer and cutter commands both default their flag to False, so calling without an
    ''' argument passes False.
    ''' </summary>
    Function Abrir_Gaveta(Optional ByVal TemGaveta As Boolean = False) As Boolean
    Function Abrir_Dia(Optional ByVal Valor As Double = 0, Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "") As Boolean
    Function Enviar_Gerencial() As Boolean
    Function Enviar_Fiscal(Optional ByVal CNPJ As String = "", Optional ByVal Nome As String = "", Optional ByVal Endereco As String = "") As Boolean
    Function Enviar_Vinculado(Optional ByVal CodPagamento As String = "", Optional ByVal Pagamento As String = "", Optional ByVal Valor As String = "", Optional ByVal Cupom As String = "") As Boolean
    ''' <summary>
    ''' Quantidade and Desconto are Double, but Valor is a String defaulting to "0" and TpDesconto
    ''' defaults to "$". Callers format the price text themselves.
    ''' </summary>
    Function Enviar_Item(Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "", Optional ByVal Unidade As String = "UND", Optional ByVal Aliquota As String = "", Optional ByVal Quantidade As Double = 0, Optional ByVal Valor As String = "0", Optional ByVal Desconto As Double = 0, Optional ByVal TpDesconto As String = "$") As Boolean
    ''' <summary>
    ''' All six arguments are optional Strings. Omitting every one sends "A" and "$" plus "0" for
    ''' the value, code, payment and amount fields.
    ''' </summary>
    Function Enviar_Total(Optional ByVal Desconto_Acrescimo As String = "A", Optional ByVal Tipo_Desconto_Acrescimo As String = "$", Optional ByVal Valor_Desconto_Acrescimo As String = "0", Optional ByVal CodPagamento As String = "0", Optional ByVal Pagamento As String = "0", Optional ByVal Valor As String = "0") As Boolean
    ''' <summary>
    ''' Every argument is required and Valor is a String, whereas Enviar_Resumido below takes Valor
    ''' as a Double.
    ''' </summary>
    Function Enviar_Pagamento(ByVal CodPagamento As String, ByVal Pagamento As String, ByVal Valor As String) As Boolean
    Function Enviar_Resumido(ByVal CodPagamento As String, ByVal Pagamento As String, ByVal Valor As Double, Optional ByVal Mensagem01 As String = "", Optional ByVal Mensagem02 As String = "") As Boolean
    Function Enviar_Fechamento(Optional ByVal Mensagem01 As String = "", Optional ByVal Mensagem02 As String = "") As Boolean
    Function Enviar_Texto(Optional ByVal Texto As String = "") As Boolean
    Function Enviar_Guilhotina(Optional ByVal TemGuilhotina As Boolean = False) As Boolean
    Function Enviar_Sangria(ByVal Valor As String, Optional ByVal Texto As String = "") As Boolean
    Function Enviar_Suprimento(Optional ByVal Valor As String = "", Optional ByVal CodPagamento As String = "", Optional ByVal Forma As String = "") As Boolean
    Function Enviar_Fundo(Optional ByVal Valor As String = "", Optional ByVal CodPagamento As String = "", Optional ByVal Pagamento As String = "") As Boolean
    ''' <summary>
    ''' The Consultar_* queries return their readings as Strings rather than as typed numbers or
    ''' dates.
    ''' </summary>
    Function Consultar_Item() As String
    Function Consultar_Cupom() As String
    Function Consultar_SubTotal() As String
    Function Consultar_Serie() As String
    Function Consultar_DtHrECF() As String
    Function Consultar_GdeTotal() As String
    Function Consultar_Aliquota(Optional ByVal Aliquota As String = "") As String
    Function Consultar_Movimento() As String
    Function Ver_Contador() As Boolean
    Function Ver_AtoCotepe(ByVal Inicio As String, ByVal Final As String) As Boolean
    ''' <summary>
    ''' The three optional Booleans all default to True, so Ver_MemoriaMFD(a, b) is the same call as
    ''' Ver_MemoriaMFD(a, b, True, True, True).
    ''' </summary>
    Function Ver_MemoriaMFD(ByVal Inicio As String, ByVal Final As String, Optional ByVal Impresso As Boolean = True, Optional ByVal Completa As Boolean = True, Optional ByVal PorData As Boolean = True) As Boolean
    ''' <summary>
    ''' Ver_EspelhoMFD and Ver_ArquivoMFD have identical parameter lists, key pair included, so a
    ''' call can move between them without changing its arguments.
    ''' </summary>
    Function Ver_EspelhoMFD(ByVal Inicio As String, ByVal Final As String, Optional ByVal PorData As Boolean = True, Optional ByVal ChavePublica As String = "", Optional ByVal ChavePrivada As String = "") As Boolean
    Function Ver_ArquivoMFD(ByVal Inicio As String, ByVal Final As String, Optional ByVal PorData As Boolean = True, Optional ByVal ChavePublica As String = "", Optional ByVal ChavePrivada As String = "") As Boolean
    Function Ver_DownloadMFD(ByVal ArquivoMFD As String, ByVal Inicio As String, ByVal Final As String, Optional ByVal PorData As Boolean = True) As Boolean
    Function Cancelar_Fiscal() As Boolean
    Function Cancelar_Gerencial() As Boolean
    ''' <summary>
    ''' Qde is a String that defaults to "0".
    ''' </summary>
    Function Cancelar_Item(ByVal Item As String, Optional ByVal Qde As String = "0") As Boolean
    Function Cancelar_Vinculado(Optional ByVal Cupom As String = "", Optional ByVal CodPagamento As String = "", Optional ByVal Valor As String = "") As Boolean
    Function Fechar_Gerencial() As Boolean
    Function Fechar_Vinculado() As Boolean
    Function Texto_Gerencial(Optional ByVal Mensagem As String = "") As Boolean
    Function Texto_Vinculado(Optional ByVal Mensagem As String = "") As Boolean
    Function Cadastrar_Pagamento(Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "") As Boolean
    Function Cadastrar_Gerencial(Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "") As Boolean
    Function Cadastrar_Aliquota(Optional ByVal Situacao As String = "", Optional ByVal CodAliquota As String = "", Optional ByVal Aliquota As String = "") As Boolean
    ''' <summary>
    ''' These state checks take no arguments and return Boolean.
    ''' </summary>
    Function Status_Cupom() As Boolean
    Function Status_Conferir() As Boolean
    Function Status_Gerencial() As Boolean
    Function Status_Vinculado() As Boolean
    Function Ligada() As Boolean
    Function Estado() As Boolean
    Function Gaveta() As Boolean
    Function Leitura_X(Optional ByVal Local As Integer = 0) As Boolean
    Function Guilhotina() As Boolean
    Function Z_Pendente() As Boolean
    ''' <summary>
    ''' The only Z_ member that returns a String. Z_Reducao below accepts an optional Minuto, also
    ''' as a String.
    ''' </summary>
    Function Z_UltimaVez() As String
    Function Z_Reducao(Optional ByVal Minuto As String = "") As Boolean
    Function Gerar_ArquivoECF(Optional ByVal DtInicio As String = "", Optional ByVal DtTermino As String = "", Optional ByVal Modelo As String = "", Optional ByVal Porta As String = "", Optional ByVal Caminho As String = "") As Boolean
    ''' <summary>
    ''' Takes seventeen required String parameters of one type in a fixed order, so two swapped
    ''' values still compile. Named arguments are the safer way to call it.
    ''' </summary>
    Function Gerar_Sintegra(ByVal Razao As String, ByVal Inicio As String, ByVal Final As String, ByVal Mes As String, ByVal Ano As String, ByVal Municipio As String, ByVal Fax As String, ByVal Cod_Convenio As String, ByVal Cod_Natureza As String, ByVal Cod_Finalidade As String, ByVal Logradouro As String, ByVal Numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal CEP As String, ByVal Contato As String, ByVal Telefone As String) As Boolean
    Function RetornoErro() As Boolean
    ''' <summary>
    ''' Both of these return Integer codes, unlike the Boolean commands.
    ''' </summary>
    Function HorarioVerao() As Integer
    Function InformacaoECF() As Integer
    Function IdentificacaoPAF(ByVal Telefone As String, ByVal Contato As String, ByVal Arquivos As String, ByVal MD5DemaisArquivos As String, ByVal NumerosFabricacao As String) As Boolean
    Function Enviar_GdeTotal() As Boolean
    ''' <summary>
    ''' Counters and identity values are all Strings, including the numeric ones.
    ''' </summary>
    Property COO() As String
    Property CRO() As String
    Property CRZ() As String
    Property CCF() As String
    Property GNF() As String
    Property GRG() As String
    Property CDC() As String
    Property GDT() As String
    Property VBD() As String
    Property VLD() As String
    Property Placa() As String
    Property Kilometro() As String
    Property Motorista() As String
    Property Item() As String
    Property SubTotal() As String
    Property DataSW() As String
    Property HoraSW() As String
    Property TipoECF() As String
    Property DtHrECF() As String
    Property LojaECF() As String
    Property SerieECF() As String
    Property MarcaECF() As String
    Property VersaoSB() As String
    Property NumeroECF() As String
    Property ClicheECF() As String
    Property ModeloECF() As String
    Property VersaoDLL() As String
    Property AliquotaPIS() As String
    Property AliquotaCOFINS() As String
    Property DtUsuario() As String
    Property Impressora() As String
    Property MFAdiciona() As String
    Property DtMovimento() As String
    Property FirmwareECF() As String
    ''' <summary>
    ''' These four are the only Integer properties here, and Papel below is the single Boolean.
    ''' </summary>
    Property ACK() As Integer
    Property ST1() As Integer
    Property ST2() As Integer
    Property ST3() As Integer
    Property Papel() As Boolean
    Property EmpCNPJ() As String
    Property EmpRazao() As String
    Property EmpEndereco() As String
    Property EmpInscricao() As String
End Interface
