' Exposes the NFe operations to COM callers through IClasseNet, and most methods pass their
' arguments unchanged to the matching routine in Mdl_NFe and return its result. The class adds
' behaviour of its own only in a few members: opening a URL, reporting the runtime version,
' probing a URL for a response and producing a DANFE. Danfe works through shared state. It
' replaces _NFE, has LerXmlNFE read the XML file, then sets _Preview and _PrintDefault before
' calling Print_Danfe, and that order of steps has to be kept.
Imports System.Runtime.InteropServices ' InteropServices é necessário para comunicação com componentes que rodarão no Visual Basic 6.0


''' <summary>
''' With ClassInterfaceType.None no class interface is generated, so COM clients reach these members
''' only through IClasseNet. A new public member must also be declared in that interface to be
''' visible to them.
''' </summary>
<ClassInterface(ClassInterfaceType.None)>
Public Class NFe : Implements IClasseNet

    ' *************************************
    '  CLASSES GERENCIADAS PELO VISUAL 6.0
    ' *************************************
    '

    Dim lcprotocolo As String

    Public Function Versao() As String Implements IClasseNet.Versao
        Return Mdl_NFe.Versao
    End Function
    Public Function VersaoN() As String Implements IClasseNet.VersaoN
        Return Mdl_NFe.VersaoN
    End Function
    Public Function NfeStatusServico() As String Implements IClasseNet.NfeStatusServico
        Return Mdl_NFe.NfeStatusServico
    End Function
    '****************Função para buscar a Chave***************
    Public Function ChaveAcessoNFe_Contingencia(cUF As String, TpEmis As Integer, CNPJ As String, Vlr_NF As Double, ICMSp As Boolean, ICMSs As Boolean, Dia As Integer) As String Implements IClasseNet.ChaveAcessoNFe_Contingencia
        ChaveAcessoNFe_Contingencia = Mdl_NFe.ChaveAcessoNFe_Contingencia(cUF, TpEmis, CNPJ, Vlr_NF, ICMSp, ICMSs, Dia)
    End Function
    Public Function ChaveAcessoNFe(cUF As String, dtEmissao As String, cnpjEmissor As String, modelo As Integer, serie As Integer, noNFe As Integer, tpEmis As Integer, codNum As Integer) As String Implements IClasseNet.ChaveAcessoNFe
        ChaveAcessoNFe = Mdl_NFe.ChaveAcessoNFe(cUF, dtEmissao, cnpjEmissor, modelo, serie, noNFe, tpEmis, codNum)
    End Function


    '****************Consulta Cadastro, retorna em XML *****************
    Public Function NfeConsultaCadastro(ByRef UF As String, CNPJ As String) As String Implements IClasseNet.NfeConsultaCadastro
        Return Mdl_NFe.NfeConsultaCadastro(UF, CNPJ)
    End Function

    Public Function AssinarArquivoXML(ArqXMLAssinar As String, TagXML As String) As Boolean Implements IClasseNet.AssinarArquivoXML
        Return Mdl_NFe.AssinarArquivoXML(ArqXMLAssinar, TagXML)
    End Function


    Public Function ValidarArquivoXML(pathXML As String, NomeSchema As String) As Boolean Implements IClasseNet.ValidarArquivoXML
        Return Mdl_NFe.ValidarArquivoXML(pathXML, NomeSchema)
    End Function


    Public Function NFeGerar_Lote(IDLOTE As Integer, pathNFe As String) As String Implements IClasseNet.NFeGerar_Lote
        Return Mdl_NFe.NFeGerar_Lote(IDLOTE, pathNFe)
    End Function

    Public Function NfeEnviarLote(pathXML As String) As String Implements IClasseNet.NfeEnviarLote
        Return Mdl_NFe.NfeEnviarLote(pathXML)
    End Function

    Public Function NFeRetRecepcao(NumRecibo As String) As String Implements IClasseNet.NFeRetRecepcao
        Return Mdl_NFe.NFeRetRecepcao(NumRecibo)
    End Function

    Public Function NfeConsultaNFE(numChave As String) As String Implements IClasseNet.NfeConsultaNFE
        Return Mdl_NFe.NfeConsultaNFE(numChave)
    End Function

    Public Function NfeDistribuicao(ChaveNFE As String) As String Implements IClasseNet.NfeDistribuicao
        Return Mdl_NFe.NfeDistribuicao(ChaveNFE)
    End Function


    Public Function NFeCancelamento(NumChave As String, NumProtocolo As String, Motivo As String) As String Implements IClasseNet.NFeCancelamento
        Return Mdl_NFe.NFeCancelamento(NumChave, NumProtocolo, Motivo)
    End Function

    Public Function NfeInutilizacao(Ano As Integer, nNFIni As String, nNFFin As String, xJust As String) As String Implements IClasseNet.NfeInutilizacao
        Return Mdl_NFe.NfeInutilizacao(Ano, nNFIni, nNFFin, xJust)
    End Function

    Public Function NfeEnviarCCE(pathXML As String) As String Implements IClasseNet.NfeEnviarCCE
        Return Mdl_NFe.NfeEnviarCCE(pathXML)
    End Function

    Public Function NFeGerar_Lote_CCE(IDLOTE As Integer, pathNFe As String) As String Implements IClasseNet.NFeGerar_Lote_CCE
        Return Mdl_NFe.NFeGerar_Lote_CCE(IDLOTE, pathNFe)
    End Function

    Public Function NfeDistribuicao_CCE(PatchXML As String, PatchProt As String) As String Implements IClasseNet.NfeDistribuicao_CCE
        Return Mdl_NFe.NfeDistribuicao_CCE(PatchXML, PatchProt)
    End Function

    Public Function NFeGerar_Lote_Evento(IDLOTE As Integer, pathNFe As String) As String Implements IClasseNet.NFeGerar_Lote_Evento
        Return Mdl_NFe.NFeGerar_Lote_Evento(IDLOTE, pathNFe)
    End Function

    Public Function NfeEnviarConsulDest(pathXML As String) As String Implements IClasseNet.NfeEnviarConsulDest
        Return Mdl_NFe.NfeEnviarConsulDest(pathXML)
    End Function

    Public Function NfeEnviarEvento(pathXML As String) As String Implements IClasseNet.NfeEnviarEvento
        Return Mdl_NFe.NfeEnviarEvento(pathXML)
    End Function


    Public Function Selecionar_Certificado() As String Implements IClasseNet.Selecionar_Certificado
        Return Mdl_NFe.Selecionar_Certificado
    End Function

    Public Function BuscaCertificadoNome(NomeCert As String) As String Implements IClasseNet.BuscaCertificadoNome
        Return Mdl_NFe.BuscaCertificadoNome(NomeCert)
    End Function

    Public Function BuscaCertificadoSerie(SerieCert As String) As String Implements IClasseNet.BuscaCertificadoSerie
        Return Mdl_NFe.BuscaCertificadoSerie(SerieCert)
    End Function

    Public Sub AbrirURL(URL As String) Implements IClasseNet.AbrirURL
        ' Process.Start with a URL string hands it to the shell, which opens it with the
        ' registered handler. A string the shell cannot open raises an exception to the caller.
        Process.Start(URL)
    End Sub

    Public Function VersaoFrameWork() As String Implements IClasseNet.VersaoFrameWork
        ' Environment.Version is the runtime version, not the Framework release. Every 4.x
        ' Framework, 4.5 included, reports 4.0.x here.
        ' Get the current version.
        Return System.Environment.Version.ToString()
    End Function

    ''' <summary>
    ''' Returns True only when a request to url gets a response. Any failure inside the Try, such as
    ''' no network, a timeout or an HTTP error status, yields False.
    ''' </summary>
    Public Function ExisteConexaoInternet(url As String) As Boolean Implements IClasseNet.ExisteConexaoInternet
        ' The Uri and the request are built outside the Try, so a malformed url or an unsupported
        ' scheme raises an exception to the caller instead of returning False.
        Dim _uri As Uri = New Uri(url)
        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(_uri)

        Try
            Dim response As Net.WebResponse

            response = request.GetResponse()
            ' Closing the response releases its connection, so repeated probes do not hold
            ' connections to the same host open.
            response.Close()
            request = Nothing
            Return True
        Catch
            request = Nothing
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Loads the NFe XML at strpatch_XML and hands it to Print_Danfe. PrintDefault is "" when the
    ''' COM caller omits it. Failures in reading or printing are rethrown to the caller.
    ''' </summary>
    Public Sub Danfe(strpatch_XML As String, Preview As Boolean, Optional PrintDefault As String = "") Implements IClasseNet.Danfe
        Try
            ' _NFE is rebuilt with empty Det and Fat.Parcelas1 lists before the read, so nothing
            ' from a previous call carries over into this one.
            _NFE = New TP_Nfe

            _NFE = New TP_Nfe

            _NFE.Det = New List(Of TP_Produto)

            _NFE.Fat.Parcelas1 = New List(Of TP_Duplicatas)

            Dim xmL As LerXmlNFE = New LerXmlNFE
            xmL.LerNFE(strpatch_XML)
        Catch ex As Exception
            Throw ex
        End Try

        ' These are set only after the read succeeds and just before Print_Danfe. Print_Danfe
        ' takes no arguments, so the preview flag and printer name reach it through these shared
        ' fields.
        _Preview = Preview
        _PrintDefault = PrintDefault
        Try
            Print_Danfe()
        Catch ex As Exception

            Throw ex
        End Try


    End Sub
End Class
