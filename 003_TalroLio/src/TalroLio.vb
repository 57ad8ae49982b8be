' Declares a general-purpose toolkit contract. It covers number and date formatting, values
' written out in words, padding and text cleanup, e-mail, file, folder and registry access,
' Windows dialogs, hashing, machine and network information, ODBC setup and a postal-code lookup.
' Most members are self-contained calls returning a String or a Boolean. The few properties,
' decimal counts and Cep* address fields, are the only state the contract exposes.
Imports Microsoft.VisualBasic
Imports System.Net.Mail
Public Interface TalroLio
    Function LetraToNumero(ByVal Texto As String) As String
    Function DataExtenso(ByVal Data As Date) As String
    Function ValorExtenso(ByVal Valor As Double) As String
    ''' <summary>
    ''' LerDecimal takes a Byte, so only 0 to 255 can be passed, while LerInteiro takes a Decimal.
    ''' </summary>
    Function LerDecimal(ByVal Valor As Byte) As String
    Function LerInteiro(ByVal Valor As Decimal) As String
    ''' <summary>
    ''' Port and timeout are Strings, with the timeout defaulting to "5000". Copia, Oculta and Anexo
    ''' are single Strings, so several recipients or attachments must be packed into one value.
    ''' </summary>
    Function Email(ByVal ServidorSMTP As String, ByVal Porta As String, ByVal Remetente As String, ByVal Destinatario As String, ByVal Copia As String, ByVal Oculta As String, ByVal Assunto As String, ByVal Mensagem As String, ByVal Anexo As String, ByVal Usuario As String, ByVal Senha As String, ByVal Autenticacao As Boolean, ByVal Ssl As Boolean, Optional ByVal Tempo As String = "5000") As Boolean
    ''' <summary>
    ''' Maximo comes first and Minimo defaults to 0, so Randomico(10) passes 10 as Maximo and 0 as
    ''' Minimo.
    ''' </summary>
    Function Randomico(ByVal Maximo As Integer, Optional ByVal Minimo As Integer = 0) As Integer
    ''' <summary>
    ''' No return type is declared, so the result is Object.
    ''' </summary>
    Function Calculo_DV11(ByVal strNumero As String)
    Function SoNumero(ByVal Campo As String) As String
    Function LpNumero(ByVal Campo As String) As String
    Function EValor(ByVal Valor As Double, ByVal Tipo As String) As String
    Function IPInternet() As String
    Function Gera_TMD5(ByVal Texto As String) As String
    Function Gera_AMD5(ByVal Arquivo As String) As String
    Function TemInternet() As Boolean
    Function Seleciona(ByVal Texto As Object) As Boolean
    Function TocarSom(ByVal Caminho As String) As Boolean
    Function NomeComputador() As String
    Function FecharTalroLio() As Boolean
    Function IPComputador() As String
    Function UserComputador() As String
    Function UTF8_Encode(ByVal Texto As String) As String
    ''' <summary>
    ''' Every parameter is ByRef, so an implementation may write back to the caller's variables,
    ''' Altura and Comprimento included. MDI and Formulario are typed Object.
    ''' </summary>
    Function Center_Form(ByRef MDI As Object, ByRef Formulario As Object, ByRef Altura As Integer, ByRef Comprimento As Integer, Optional ByRef Centralizar As Boolean = False) As Boolean
    Function AbrirLink(ByVal Link As String) As Boolean
    Function UltimoDiaMes(ByVal Data As Date) As Integer
    Function VerMes(ByVal Data As Date) As String
    Function IsWeekend(ByVal vntDate As Object) As Boolean
    Function Tempo(ByVal Valor As String) As Boolean
    ''' <summary>
    ''' Registro and Configurar take the same four values in different orders: Campo, Texto, Chave
    ''' here and Chave, Campo, Texto below. Positional calls cannot be moved from one to the other
    ''' unchanged, and named arguments avoid the mix-up.
    ''' </summary>
    Function Registro(Optional ByVal Campo As String = "", Optional ByVal Texto As String = "", Optional ByVal Chave As String = "", Optional ByVal Apaga As Boolean = False) As String
    Function Configurar(Optional ByVal Chave As String = "", Optional ByVal Campo As String = "", Optional ByVal Texto As String = "", Optional ByVal Apaga As Boolean = False) As String
    Function CriarPasta(ByVal Caminho As String) As Boolean
    Function ExcluirPasta(ByVal Caminho As String) As Boolean
    Function CopiarPasta(ByVal Origem As String, ByVal Destino As String) As Boolean
    ''' <summary>
    ''' Driver path, option and port default to String values, with the port defaulting to "3306". A
    ''' caller needing another driver location must pass it explicitly.
    ''' </summary>
    Function CreateMySqlODBC(ByVal strODBCName As String, ByVal strMySqlServer As String, ByVal strMySqlUser As String, ByVal strMySqlPassword As String, ByVal strMySqlDB As String, ByVal strMySqlDescription As String, Optional ByVal strMySqlDriver As String = "C:\Windows\System32\myodbc3.dll", Optional ByVal strMySqlOption As String = "3", Optional ByVal strMySqlPort As String = "3306", Optional ByVal strMySqlStmt As String = "") As Boolean
    Function Existe(ByVal Arquivo As String) As Boolean
    Function Incrementa(ByVal Texto As String) As String
    ''' <summary>
    ''' Data and Hora both take a control as Object and a key code as Integer, and both return a
    ''' String.
    ''' </summary>
    Function Data(ByVal OBJ As Object, ByVal Keyasc As Integer) As String
    Function FormataData(Optional ByVal Data As String = "", Optional ByVal Tipo As Integer = 1) As String
    Function FormataValor(Optional ByVal Valor As Double = 0, Optional ByVal Tipo As Integer = 1) As String
    Function FormataQde(Optional ByVal Quantidade As Double = 0, Optional ByVal Tipo As Integer = 1) As String
    Function Processo(ByVal Aplicativo As String, Optional ByVal Status As Boolean = True) As Boolean
    Function Hora(ByVal OBJ As Object, ByVal Keyasc As Integer) As String
    Function Teclado(ByVal Estado As Boolean) As Boolean
    Function Controle(Optional ByVal Tipo As String = "") As Boolean
    Function VerArquivo(ByVal Arquivo As String) As Boolean
    ''' <summary>
    ''' Both arguments are ByRef, so the call may change the caller's Local and Conteudo variables.
    ''' </summary>
    Function GravaArquivo(ByRef Local As String, ByRef Conteudo As String) As Boolean
    Function ArquivoDEL() As Boolean
    Function ArquivoADD(ByVal Arquivo As String) As Boolean
    Function ValidarEmail(ByVal Email As String) As Boolean
    Function Setar_Foco(ByRef Janela As String) As Boolean
    Function ZeroDireta(ByVal Texto As String, ByVal QdeZero As Integer) As String
    Function ZeroEsquerda(ByVal Texto As String, ByVal QdeZero As Integer) As String
    Function Cripto(ByVal Texto As String, ByVal Operacao As Boolean) As String
    Function VerAscii(ByVal Texto As String) As Double
    Function ConvertDecHex(ByRef Valor As Integer) As String
    Function Dialogo_Cor() As String
    Function Dialogo_Local() As String
    Function Dialogo_Fonte() As String
    Function Dialogo_Salvar() As String
    Function Dialogo_Impressora() As String
    Function Dialogo_Abrir(Optional ByVal Tipo As String = "*.*", Optional ByVal Inicializa As String = "C:\", Optional ByVal Titulo As String = "Escolha o arquivo") As String
    ''' <summary>
    ''' Returns only a Boolean. The address-shaped members of this contract are the CepEndereco,
    ''' CepBairro, CepCidade and CepEstado properties.
    ''' </summary>
    Function BuscaCep(ByVal CEP As String) As Boolean
    Function GerarCODE128C(ByVal Texto As String) As String
    Function LerTexto(ByRef Caminho As String) As String
    ''' <summary>
    ''' Optional ByRef with a literal default: when Texto is omitted the callee receives a
    ''' temporary, and when a variable is passed it may be modified.
    ''' </summary>
    Function Direita(Optional ByRef Texto As String = "", Optional ByVal Tamanho As Integer = 0) As String
    Function Esquerda(Optional ByRef Texto As String = "", Optional ByVal Tamanho As Integer = 0) As String
    Function CNPJ_CPF(ByVal Numero As String) As Boolean
    Function TiraAcento(ByVal Valor As String, ByVal Tamanho As Integer) As String
    ''' <summary>
    ''' Decimal place counts held as Integer properties on the instance.
    ''' </summary>
    Property DecimalQde() As Integer
    Property DecimalValor() As Integer
    Property CepEndereco() As String
    Property CepBairro() As String
    Property CepCidade() As String
    Property CepEstado() As String
    Function AtualizaDataHora(ByVal DataHora As String) As Boolean

End Interface
