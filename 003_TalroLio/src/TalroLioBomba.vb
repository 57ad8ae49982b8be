' Declares the contract for talking to a fuel pump controller: connecting, reading sales, nozzle
' states and totalizers, and setting date, mode, price and preset fills. Commands return Integer
' codes and reads return Strings. Sale figures are exposed as Double properties.
Imports System.IO.Ports
Imports Microsoft.VisualBasic
Public Interface TalroLioBomba
    ''' <summary>
    ''' Conecta and Desconecta both default Tipo to "COM", so calls without arguments use the same
    ''' link type.
    ''' </summary>
    Function Conecta(Optional ByVal Tipo As String = "COM", Optional ByVal Endereco As String = "", Optional ByVal Porta As String = "") As Integer
    Function Desconecta(Optional ByVal Tipo As String = "COM") As Integer
    Function LerVenda() As String
    Function LerEstado(Optional ByVal Bico As String = "") As String
    Function LerEncerrante(ByVal Bico As String, Optional ByVal Tipo As String = "L") As String
    Function SetData(ByVal DataHora As String) As Integer
    Function SetModo(ByVal Bico As String, ByVal Tipo As String) As Integer
    Function SetPreco(ByVal Bico As String, ByVal Preco As String) As Integer
    Function SetEstado(ByVal Bico As String, ByVal Tipo As String) As Integer
    ''' <summary>
    ''' When omitted, Modo defaults to "$".
    ''' </summary>
    Function SetAbastece(ByVal Bico As String, ByVal Preco As String, Optional ByVal Modo As String = "$") As Integer
    Function SetComando(ByVal StrComando As String) As String
    Property Texto() As String
    Property Versao() As String
    Property Modelo() As String
    Property Espera() As String
    Property DecQDE() As Integer
    Property DecVAL() As Integer
    Property Comando() As String
    Property Retorno() As Integer
    Property Total() As Double
    Property Valor() As Double
    Property Litro() As Double
    Property Bico() As String
    Property DtAbastece() As String
    Property Encerrante() As Double
    Property IDCliente() As String
    Property IDFrentista() As String
End Interface
