''' <summary>
''' The interface through which COM callers reach NFe (NFe.vb declares ClassInterfaceType.None).
''' Each member has the signature of the NFe member that implements it.
''' </summary>
Public Interface IClasseNet
    ''' <summary>
    ''' Member order sets the slot order that early-bound COM clients call through, so new members
    ''' belong at the end. Inserting or reordering members breaks clients already built against this
    ''' interface.
    ''' </summary>
    Function Versao() As String
    Function VersaoN() As String
    Function NfeStatusServico() As String
    Function ChaveAcessoNFe_Contingencia(cUF As String, TpEmis As Integer, CNPJ As String, Vlr_NF As Double, ICMSp As Boolean, ICMSs As Boolean, Dia As Integer) As String
    Function ChaveAcessoNFe(cUF As String, dtEmissao As String, cnpjEmissor As String, modelo As Integer, serie As Integer, noNFe As Integer, tpEmis As Integer, codNum As Integer) As String
    ''' <summary>
    ''' UF is the only ByRef parameter here, so the implementing method may hand a changed value
    ''' back in the caller's variable.
    ''' </summary>
    Function NfeConsultaCadastro(ByRef UF As String, CNPJ As String) As String
    ''' <summary>
    ''' AssinarArquivoXML, ValidarArquivoXML and ExisteConexaoInternet are the only members that
    ''' report through a Boolean; the other functions return String.
    ''' </summary>
    Function AssinarArquivoXML(ArqXMLAssinar As String, TagXML As String) As Boolean
    Function ValidarArquivoXML(pathXML As String, NomeSchema As String) As Boolean
    Function NFeGerar_Lote(IDLOTE As Integer, pathNFe As String) As String
    Function NfeEnviarLote(pathXML As String) As String
    Function NFeRetRecepcao(NumRecibo As String) As String
    Function NfeConsultaNFE(numChave As String) As String
    Function NfeDistribuicao(ChaveNFE As String) As String
    Function NFeCancelamento(NumChave As String, NumProtocolo As String, Motivo As String) As String
    Function NfeInutilizacao(Ano As Integer, nNFIni As String, nNFFin As String, xJust As String) As String
    Function NfeEnviarCCE(pathXML As String) As String
    Function NFeGerar_Lote_CCE(IDLOTE As Integer, pathNFe As String) As String
    Function NfeDistribuicao_CCE(PatchXML As String, PatchProt As String) As String
    Function NFeGerar_Lote_Evento(IDLOTE As Integer, pathNFe As String) As String
    Function NfeEnviarConsulDest(pathXML As String) As String
    Function NfeEnviarEvento(pathXML As String) As String
    Function Selecionar_Certificado() As String
    Function BuscaCertificadoNome(NomeCert As String) As String
    Function BuscaCertificadoSerie(SerieCert As String) As String
    ''' <summary>
    ''' AbrirURL and Danfe are the only Subs, so callers get no result from them.
    ''' </summary>
    Sub AbrirURL(URL As String)
    Function VersaoFrameWork() As String
    Function ExisteConexaoInternet(url As String) As Boolean
    ''' <summary>
    ''' A caller that omits PrintDefault passes an empty string.
    ''' </summary>
    Sub Danfe(strpatch_XML As String, Preview As Boolean, Optional PrintDefault As String = "")
End Interface
