' Declares the contract for issuing and handling Brazilian electronic invoices (NF-e). It covers
' choosing a signing certificate; building, signing, validating and storing invoice XML; and
' calling the tax web services named for sending, cancelling, querying and voiding. Most service
' and reading operations take no arguments and return a String. Their inputs and outputs therefore
' have to live in the properties below, which are the state shared between calls.
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Windows.Forms
Imports System.IO
Imports Microsoft.VisualBasic


'Interface Class de Tratamento XML
Public Interface NFEletronica
    ''' <summary>
    ''' Selection reports only a Boolean, so the chosen certificate reaches callers through
    ''' properties such as Certificado (String) or oCertificado (X509Certificate2).
    ''' </summary>
    Function CertificadoExibir() As String
    Function CertificadoSelecionar() As Boolean
    Function XMLGerar(ByVal Tipo As String) As String
    Function XMLGravar(ByVal Texto As String) As Boolean
    Function XMLToString(ByVal ArquivoXML As String) As String
    Function XMLAdicionar(ByVal ArquivoXML As String) As Boolean
    ''' <summary>
    ''' Returns a MemoryStream for the given XML text, and the stream is handed over to the caller.
    ''' </summary>
    Function XMLStringToStream(ByVal StringXML As String) As IO.MemoryStream
    ''' <summary>
    ''' The XML to sign and the Salvar destination are both Strings. The Boolean result is the only
    ''' outcome the signature reports, and ErroAssinar and TagAssinar are separate String
    ''' properties.
    ''' </summary>
    Function XMLAssinar(ByVal ArquivoXML As String, ByVal Salvar As String) As Boolean
    ''' <summary>
    ''' Both the document and the schema are passed as String paths, not as loaded objects.
    ''' </summary>
    Function XMLValidar(ByVal RotaXML As String, ByVal RotaEsquema As String) As Boolean
    ''' <summary>
    ''' These operations, like the Consultar* and LerRetorno* groups, take no parameters. Their
    ''' inputs can come only from instance state such as the NFe* and URL* properties.
    ''' </summary>
    Function NFeEnviar() As String
    Function NFeEvento() As String
    Function NFeDownload() As String
    Function NFeCancelar() As String
    Function NFeManifesto() As String
    Function NFeInutilizar() As String
    Function ConsultarNota() As String
    Function ConsultarChave() As String
    Function ConsultarRecibo() As String
    Function ConsultarServico() As String
    Function ConsultarCadastro() As String
    Function LerRetornoChave() As String
    Function LerRetornoEnviar() As String
    Function LerRetornoCancelar() As String
    Function LerRetornoInutilizar() As String
    ''' <summary>
    ''' Unlike the parameterless LerRetorno* functions, this one is given the file to read and
    ''' reports success as a Boolean.
    ''' </summary>
    Function Ler_XMLRetorno(ByVal Arquivo As String) As Boolean
    Function GerarCodigoNumerico(ByVal numeroNF As Integer) As Integer
    ''' <summary>
    ''' Declares no return type, so it returns Object. The year-month and CNPJ are Strings, which
    ''' keeps any leading zero that an Integer parameter would drop.
    ''' </summary>
    Function GerarNFeChave(ByVal cUF As Integer, ByVal nNF As Integer, ByVal cNF As Integer, ByVal Serie As Integer, ByVal cAAMM As String, ByVal cCNPJ As String)
    ''' <summary>
    ''' Returns the check digit as an Integer. Alsalia_Digito returns it as a String.
    ''' </summary>
    Function GerarDigito(ByVal Chave As String) As Integer
    ''' <summary>
    ''' Declares neither parameters nor a return type, so it returns Object and any input has to
    ''' come from instance state.
    ''' </summary>
    Function BuscaURL()
    Function VerSigla(ByVal Sigla As String) As String
    Function XML_Entrada(ByVal Arquivo As String) As Boolean
    Property UFSigla() As String
    Property URLEvento() As String
    Property URLRecepcao() As String
    Property URLDownloadNF() As String
    Property URLRetRecepcao() As String
    Property URLCancelamento() As String
    Property URLInutilizacao() As String
    Property URLStatusServico() As String
    Property URLConsultaDestino() As String
    Property URLConsultaCadastro() As String
    Property URLConsultaProtocolo() As String
    Property Cad_CEP() As String
    Property Cad_Cnae() As String
    Property Cad_CNPJ() As String
    Property Cad_Razao() As String
    Property Cad_Estado() As String
    Property Cad_Numero() As String
    Property Cad_Bairro() As String
    Property Cad_Cidade() As String
    Property Cad_Fantasia() As String
    Property Cad_Endereco() As String
    Property Cad_CodCidade() As String
    Property Cad_Inscricao() As String
    Property CNPJ() As String
    Property Estado() As String
    Property Ambiente() As String
    Property TpEvento() As String
    Property TpEmissao() As String
    Property Inscricao() As String
    Property Sequencia() As String
    Property ErroAssinar() As String
    Property Certificado() As String
    ''' <summary>
    ''' Typed X509Certificate2, while Certificado is a String. These are two independent properties,
    ''' and the contract ties nothing between them.
    ''' </summary>
    Property oCertificado() As X509Certificate2
    Property LocalEnviado() As String
    Property LocalRetorno() As String
    Property LocalEsquema() As String
    Property LocalCancela() As String
    Property LocalEntrada() As String
    Property LocalAutoriza() As String
    Property ArquivoEnviado() As String
    Property ArquivoRetorno() As String
    Property ArquivoEsquema() As String
    Property TextoRetorno() As String
    ''' <summary>
    ''' Retorno is an XmlElement and Enviado an XmlDocument, while TextoRetorno, ArquivoRetorno and
    ''' ArquivoEnviado keep String forms.
    ''' </summary>
    Property Retorno() As System.Xml.XmlElement
    Property Enviado() As System.Xml.XmlDocument
    Property SenhaCertificado() As String
    Property CaminhoCertificado() As String
    Property NomeArquivo() As String
    Property TagAssinar() As String
    Property TextoXML() As String
    Property NFeNota() As String
    Property NFeLote() As String
    Property NFeSerie() As String
    Property NFeTexto() As String
    Property NFeChave() As String
    Property NFeRecibo() As String
    Property NFeStatus() As String
    Property NFeMotivo() As String
    Property NFeDHRecibo() As String
    Property NFeDtEmissao() As String
    Property NFeProtocolo() As String
    Property NFeJustifica() As String

End Interface
