''' <summary>
''' Binds the program to exports of CONVECF.DLL through Declare statements, one per function, and
''' adds one helper that turns an extended status code into a message. Every declared function
''' returns an Integer status from the library. Arguments go in mostly as strings, with a few
''' Integer values and two status calls that take four integers by reference. The module keeps no
''' state and checks no result, so the order of calls into the library and the reading of each
''' status are left to its callers.
''' </summary>
Module MdlSweda

    ''' <summary>
    ''' A Declare with no Ansi, Unicode or Auto keyword marshals strings as ANSI, so characters
    ''' outside the system code page reach the library altered. The DLL is located and bound on the
    ''' first call of each export, so a missing file or entry point shows up only then, as
    ''' DllNotFoundException or EntryPointNotFoundException, and not at start-up.
    ''' </summary>
    Public Declare Function ECF_AberturaDoDia Lib "CONVECF.DLL" (ByVal Valor As String, ByVal Pagamento As String) As Integer
    Public Declare Function ECF_AbreComprovanteNaoFiscalVinculadoMFD Lib "CONVECF.DLL" (ByVal Pagamento As String, ByVal Valor As String, ByVal Cupom As String, ByVal Param4 As String, ByVal Param5 As String, ByVal Param6 As String) As Integer
    Public Declare Function ECF_AbreCupomMFD Lib "CONVECF.DLL" (ByVal CNPJ As String, ByVal Nome As String, ByVal Endereco As String) As Integer
    Public Declare Function ECF_AbreRelatorioGerencialMFD Lib "CONVECF.DLL" (ByVal Modelo As String) As Integer
    Public Declare Function ECF_AcionaGaveta Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_CancelaCupom Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_CancelaItemGenerico Lib "CONVECF.DLL" (ByVal Item As String) As Integer
    Public Declare Function ECF_CGC_IE Lib "CONVECF.DLL" (ByVal EmpCNPJ As String, ByVal EmpInscricao As String) As Integer
    Public Declare Function ECF_ClicheProprietario Lib "CONVECF.DLL" (ByVal ClicheECF As String) As Integer
    Public Declare Function ECF_ContadorComprovantesCreditoMFD Lib "CONVECF.DLL" (ByVal CDC As String) As Integer
    Public Declare Function ECF_ContadorCupomFiscalMFD Lib "CONVECF.DLL" (ByVal CCF As String) As Integer
    Public Declare Function ECF_ContadorRelatoriosGerenciaisMFD Lib "CONVECF.DLL" (ByVal GRG As String) As Integer
    Public Declare Function ECF_DadosUltimaReducaoMFD Lib "CONVECF.DLL" (ByVal Param1 As String) As Integer
    Public Declare Function ECF_DataHoraImpressora Lib "CONVECF.DLL" (ByVal Data As String, ByVal Hora As String) As Integer
    Public Declare Function ECF_DataMovimento Lib "CONVECF.DLL" (ByVal DtMovimento As String) As Integer
    Public Declare Function ECF_DownloadMFD Lib "CONVECF.DLL" (ByVal Param1 As String, ByVal Param2 As String, ByVal Inicio As String, ByVal Final As String, ByVal Param5 As String) As Integer
    ''' <summary>
    ''' Amounts such as Valor cross as text the caller has already formatted; nothing in this module
    ''' converts, rounds or validates them on the way into the library.
    ''' </summary>
    Public Declare Function ECF_EfetuaFormaPagamento Lib "CONVECF.DLL" (ByVal Pagamento As String, ByVal Valor As String) As Integer
    Public Declare Function ECF_EstornoNaoFiscalVinculadoMFD Lib "CONVECF.DLL" (ByVal Ped As String, ByVal Doc As String, ByVal Val As String) As Integer
    Public Declare Function ECF_FechaComprovanteNaoFiscalVinculado Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_FechaCupomResumido Lib "CONVECF.DLL" (ByVal Pagamento As String, ByVal Mensagem As String) As Integer
    Public Declare Function ECF_FechaRelatorioGerencial Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_FormatoDadosMFD Lib "CONVECF.DLL" (ByVal Param1 As String, ByVal Param2 As String, ByVal Param3 As String, ByVal Param4 As String, ByVal Inicio As String, ByVal Final As String, ByVal Param7 As String) As Integer
    Public Declare Function ECF_GrandeTotal Lib "CONVECF.DLL" (ByVal GDT As String) As Integer
    Public Declare Function ECF_HabilitaDesabilitaRetornoEstendidoMFD Lib "CONVECF.DLL" (ByVal Param1 As String) As Integer
    Public Declare Function ECF_IniciaFechamentoCupom Lib "CONVECF.DLL" (ByVal Desconto_Acrescimo As String, ByVal Tipo_Desconto_Acrescimo As String, ByVal Valor_Desconto_Acrescimo As String) As Integer
    Public Declare Function ECF_LeituraMemoriaFiscalData Lib "CONVECF.DLL" (ByVal Inicio As String, ByVal Final As String) As Integer
    Public Declare Function ECF_LeituraMemoriaFiscalReducao Lib "CONVECF.DLL" (ByVal Inicio As String, ByVal Final As String) As Integer
    Public Declare Function ECF_LeituraMemoriaFiscalSerialData Lib "CONVECF.DLL" (ByVal Inicio As String, ByVal Final As String) As Integer
    Public Declare Function ECF_LeituraMemoriaFiscalSerialReducao Lib "CONVECF.DLL" (ByVal Inicio As String, ByVal Final As String) As Integer
    Public Declare Function ECF_LeituraX Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_LeituraXSerial Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_MarcaModeloTipoImpressoraMFD Lib "CONVECF.DLL" (ByVal MarcaECF As String, ByVal ModeloECF As String, ByVal TipoECF As String) As Integer
    Public Declare Function ECF_NomeiaRelatorioGerencialMFD Lib "CONVECF.DLL" (ByVal Codigo As String, ByVal Descricao As String) As Integer
    Public Declare Function ECF_NumCaixa Lib "CONVECF.DLL" (ByVal NumeroECF As String) As Integer
    Public Declare Function ECF_NumeroCupom Lib "CONVECF.DLL" (ByVal COO As String) As Integer
    Public Declare Function ECF_NumeroIntervencoes Lib "CONVECF.DLL" (ByVal CRO As String) As Integer
    Public Declare Function ECF_NumeroLoja Lib "CONVECF.DLL" (ByVal LojaECF As String) As Integer
    Public Declare Function ECF_NumeroOperacoesNaoFiscais Lib "CONVECF.DLL" (ByVal GNF As String) As Integer
    Public Declare Function ECF_NumeroReducoes Lib "CONVECF.DLL" (ByVal CRZ As String) As Integer
    Public Declare Function ECF_NumeroSerie Lib "CONVECF.DLL" (ByVal SerieECF As String) As Integer
    Public Declare Function ECF_ProgramaHorarioVerao Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_ReducaoZ Lib "CONVECF.DLL" (ByVal TempoParalisadoICMS As String, ByVal TempoParalisadoISSQN As String) As Integer
    Public Declare Function ECF_RelatorioGerencial Lib "CONVECF.DLL" (ByVal Texto As String) As Integer
    ''' <summary>
    ''' Opcao is the only Integer, ahead of thirteen strings. The runtime passes arguments by
    ''' position and cannot check names or meanings across the boundary, so this list has to keep
    ''' the export's order exactly.
    ''' </summary>
    Public Declare Function ECF_RelatorioSintegraMFD Lib "CONVECF.DLL" (ByVal Opcao As Integer, ByVal file_destino As String, ByVal Mes As String, ByVal Ano As String, ByVal Razao As String, ByVal Logradouro As String, ByVal Numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal Municipio As String, ByVal CEP As String, ByVal Telefone As String, ByVal Fax As String, ByVal Contato As String) As Integer
    Public Declare Function ECF_RetornoAliquotas Lib "CONVECF.DLL" (ByVal Param1 As String) As Integer
    ''' <summary>
    ''' ACK, ST1, ST2 and ST3 are ByRef, so the library writes them into the caller's variables, and
    ''' they hold its answer once the call returns; ST3 is the value VerEstendido formats.
    ''' </summary>
    Public Declare Function ECF_RetornoImpressoraMFD Lib "CONVECF.DLL" (ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer, ByRef ST3 As Integer) As Integer
    Public Declare Function ECF_Sangria Lib "CONVECF.DLL" (ByVal Valor As String) As Integer
    Public Declare Function ECF_SubTotal Lib "CONVECF.DLL" (ByVal Param1 As String) As Integer
    Public Declare Function ECF_Suprimento Lib "CONVECF.DLL" (ByVal Valor As String, ByVal Forma As String) As Integer
    Public Declare Function ECF_TerminaFechamentoCupom Lib "CONVECF.DLL" (ByVal Mensagem As String) As Integer
    Public Declare Function ECF_UltimoItemVendido Lib "CONVECF.DLL" (ByVal Param1 As String) As Integer
    Public Declare Function ECF_UsaComprovanteNaoFiscalVinculado Lib "CONVECF.DLL" (ByVal Texto As String) As Integer
    Public Declare Function ECF_VendaBruta Lib "CONVECF.DLL" (ByVal VBD As String) As Integer
    ''' <summary>
    ''' Casas is the one Integer among nine arguments; the quantity Q and the unit price VrUnit go
    ''' across as strings whose format the caller sets.
    ''' </summary>
    Public Declare Function ECF_VendeItem Lib "CONVECF.DLL" (ByVal Codigo As String, ByVal Und As String, ByVal Aliquota As String, ByVal Forma As String, ByVal Q As String, ByVal Casas As Integer, ByVal VrUnit As String, ByVal TpDesconto As String, ByVal DescontoAux As String) As Integer
    ''' <summary>
    ''' Takes the same four ByRef integers as ECF_RetornoImpressoraMFD, so one set of variables can
    ''' receive the result of either call.
    ''' </summary>
    Public Declare Function ECF_VerificaEstadoImpressoraMFD Lib "CONVECF.DLL" (ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer, ByRef ST3 As Integer) As Integer
    Public Declare Function ECF_VerificaFlagCorteMFD Lib "CONVECF.DLL" (ByVal Param1 As String) As Integer
    Public Declare Function ECF_VerificaImpressoraLigada Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_VerificaZPendente Lib "CONVECF.DLL" (ByVal Retorno As String) As Integer
    Public Declare Function ECF_VersaoDll Lib "CONVECF.DLL" (ByVal VersaoDLL As String) As Integer
    Public Declare Function ECF_VersaoFirmware Lib "CONVECF.DLL" (ByVal FirmwareECF As String) As Integer
    Public Declare Function ECF_AbrePortaSerial Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_ProgramaFormaPagamentoMFD Lib "CONVECF.DLL" (ByVal FormaPagto As String, ByVal OperacaoTef As String) As Integer
    ''' <summary>
    ''' Vinculo crosses as a 32-bit Integer beside the text Aliquota, as Casas does in
    ''' ECF_VendeItem.
    ''' </summary>
    Public Declare Function ECF_ProgramaAliquota Lib "CONVECF.DLL" (ByVal Aliquota As String, ByVal Vinculo As Integer) As Integer

    ''' <summary>
    ''' Builds the message by plain concatenation, so ST3 appears in decimal with no lookup or
    ''' padding: an ST3 of 5 gives "Código de erro estendido 5", and a negative code keeps its minus
    ''' sign. No code is mapped to a description here.
    ''' </summary>
    Public Function VerEstendido(ByVal ST3 As Integer) As String
        Return "Código de erro estendido " & ST3
    End Function

End Module
