' Binds module-level functions to exports of three native DLLs, BemaFI32.dll, BemaMFD2.dll and
' sign_bema.dll, so the rest of the program calls them like ordinary VB functions. No Declare has
' a character-set modifier, so strings are marshaled as ANSI text. Every function returns a 32-bit
' Integer status that the caller must check. The DLL is loaded and each entry point resolved on
' the first call. A missing file or export therefore fails only then, with DllNotFoundException or
' EntryPointNotFoundException, not at startup.
Partial Module MdlBematech

    ''' <summary>
    ''' Takes twenty-one positional String arguments, all passed by value. Only their order links
    ''' them to the native parameters, so a swapped pair still compiles and reaches the export
    ''' unchanged.
    ''' </summary>
    Public Declare Function BemaGeraRegistrosTipoE Lib "BemaMFD2.dll" (ByVal Param1 As String, ByVal Param2 As String, ByVal Param3 As String, ByVal Param4 As String, ByVal Param5 As String, ByVal Param6 As String, ByVal Param7 As String, ByVal Param8 As String, ByVal Param9 As String, ByVal Param10 As String, ByVal Param11 As String, ByVal Param12 As String, ByVal Param13 As String, ByVal Param14 As String, ByVal Param15 As String, ByVal Param16 As String, ByVal Param17 As String, ByVal Param18 As String, ByVal Param19 As String, ByVal Param20 As String, ByVal Param21 As String) As Integer
    ''' <summary>
    ''' Without an Alias clause the VB name is the export name. Under ANSI marshaling the runtime
    ''' also tries the same name with an A suffix if the exact one is not found.
    ''' </summary>
    Public Declare Function Bematech_FI_AberturaDoDia Lib "BemaFI32.dll" (ByVal Valor As String, ByVal Pagamento As String) As Integer
    Public Declare Function Bematech_FI_AbreComprovanteNaoFiscalVinculado Lib "BemaFI32.dll" (ByVal Pagamento As String, ByVal Valor As String, ByVal Cupom As String) As Integer
    ''' <summary>
    ''' Strings cross as ANSI text, so characters outside the system code page may be changed by the
    ''' conversion.
    ''' </summary>
    Public Declare Function Bematech_FI_AbreCupomMFD Lib "BemaFI32.dll" (ByVal CNPJ As String, ByVal StrNome As String, ByVal StrEndereco As String) As Integer
    Public Declare Function Bematech_FI_AbreRelatorioGerencialMFD Lib "BemaFI32.dll" (ByVal Modelo As String) As Integer
    ''' <summary>
    ''' Takes no arguments, so the returned Integer is the only sign of success or failure the
    ''' caller gets.
    ''' </summary>
    Public Declare Function Bematech_FI_AcionaGaveta Lib "BemaFI32.dll" () As Integer
    Public Declare Function Bematech_FI_AcionaGuilhotinaMFD Lib "BemaFI32.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Bematech_FI_CancelaCupom Lib "BemaFI32.dll" () As Integer
    Public Declare Function Bematech_FI_CancelaItemGenerico Lib "BemaFI32.dll" (ByVal Item As String) As Integer
    Public Declare Function Bematech_FI_CGC_IE Lib "BemaFI32.dll" (ByVal sRetorno As String, ByVal sRetorno_auxiliar As String) As Integer
    Public Declare Function Bematech_FI_ClicheProprietario Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_ContadorComprovantesCreditoMFD Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_ContadorCupomFiscalMFD Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_ContadorRelatoriosGerenciaisMFD Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_DadosUltimaReducaoMFD Lib "BemaFI32.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Bematech_FI_DataHoraGravacaoUsuarioSWBasicoMFAdicional Lib "BemaFI32.dll" (ByVal sRetorno As String, ByVal sRetorno_auxiliar As String, ByVal sInformacao As String) As Integer
    Public Declare Function Bematech_FI_DataHoraImpressora Lib "BemaFI32.dll" (ByVal Data As String, ByVal Hora As String) As Integer
    Public Declare Function Bematech_FI_DataMovimento Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    ''' <summary>
    ''' All five arguments are Strings, so any dates or numbers in Tipo, Inicio and Final are
    ''' formatted as text by the caller before the call.
    ''' </summary>
    Public Declare Function Bematech_FI_DownloadMFD Lib "BemaFI32.dll" (ByVal Arquivo As String, ByVal Tipo As String, ByVal Inicio As String, ByVal Final As String, ByVal Usuario As String) As Integer
    Public Declare Function Bematech_FI_EfetuaFormaPagamento Lib "BemaFI32.dll" (ByVal Pagamento As String, ByVal Valor As String) As Integer
    Public Declare Function Bematech_FI_EstornoNaoFiscalVinculadoMFD Lib "BemaFI32.dll" (ByVal Ped As String, ByVal Doc As String, ByVal Val As String) As Integer
    Public Declare Function Bematech_FI_FechaComprovanteNaoFiscalVinculado Lib "BemaFI32.dll" () As Integer
    Public Declare Function Bematech_FI_FechaCupomResumido Lib "BemaFI32.dll" (ByVal Pagamento As String, ByVal Mensagem As String) As Integer
    Public Declare Function Bematech_FI_FechaRelatorioGerencial Lib "BemaFI32.dll" () As Integer
    ''' <summary>
    ''' Param1 to Param7 are all Strings, so nothing but argument order tells them apart.
    ''' </summary>
    Public Declare Function Bematech_FI_FormatoDadosMFD Lib "BemaFI32.dll" (ByVal Param1 As String, ByVal Param2 As String, ByVal Param3 As String, ByVal Param4 As String, ByVal Param5 As String, ByVal Param6 As String, ByVal Param7 As String) As Integer
    Public Declare Function Bematech_FI_GeraRegistrosCAT52MFDEx Lib "BemaFI32.dll" (ByVal Param1 As String, ByVal Inicio As String, ByVal Buffer As String) As Integer
    ''' <summary>
    ''' Opcao is the one Integer among fifteen arguments and goes as a 32-bit value; the other
    ''' fourteen are ANSI strings.
    ''' </summary>
    Public Declare Function Bematech_FI_GeraRelatorioSintegraMFD Lib "BemaFI32.dll" (ByVal Opcao As Integer, ByVal file_origem As String, ByVal file_destino As String, ByVal cMes As String, ByVal cAno As String, ByVal cRazao As String, ByVal cEndereco As String, ByVal cNumero As String, ByVal cComplemento As String, ByVal cBairro As String, ByVal cCidade As String, ByVal cCEP As String, ByVal cTelefone As String, ByVal cFax As String, ByVal cContato As String) As Integer
    Public Declare Function Bematech_FI_GrandeTotal Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_HabilitaDesabilitaRetornoEstendidoMFD Lib "BemaFI32.dll" (ByVal Usuario As String) As Integer
    Public Declare Function Bematech_FI_IniciaFechamentoCupom Lib "BemaFI32.dll" (ByVal Desconto_Acrescimo As String, ByVal Tipo_Desconto_Acrescimo As String, ByVal Valor_Desconto_Acrescimo As String) As Integer
    ''' <summary>
    ''' This and the next three declarations share one signature, Inicio, Final, Resposta2, so the
    ''' compiler cannot catch a call to the wrong one of the four.
    ''' </summary>
    Public Declare Function Bematech_FI_LeituraMemoriaFiscalDataMFD Lib "BemaFI32.dll" (ByVal Inicio As String, ByVal Final As String, ByVal Resposta2 As String) As Integer
    Public Declare Function Bematech_FI_LeituraMemoriaFiscalReducaoMFD Lib "BemaFI32.dll" (ByVal Inicio As String, ByVal Final As String, ByVal Resposta2 As String) As Integer
    Public Declare Function Bematech_FI_LeituraMemoriaFiscalSerialDataMFD Lib "BemaFI32.dll" (ByVal Inicio As String, ByVal Final As String, ByVal Resposta2 As String) As Integer
    Public Declare Function Bematech_FI_LeituraMemoriaFiscalSerialReducaoMFD Lib "BemaFI32.dll" (ByVal Inicio As String, ByVal Final As String, ByVal Resposta2 As String) As Integer
    ''' <summary>
    ''' Takes no arguments; LeituraX and LeituraXSerial differ only in the export they reach.
    ''' </summary>
    Public Declare Function Bematech_FI_LeituraX Lib "BemaFI32.dll" () As Integer
    Public Declare Function Bematech_FI_LeituraXSerial Lib "BemaFI32.dll" () As Integer
    Public Declare Function Bematech_FI_MarcaModeloTipoImpressoraMFD Lib "BemaFI32.dll" (ByVal sRetorno As String, ByVal sRetorno_auxiliar As String, ByVal sInformacao As String) As Integer
    Public Declare Function Bematech_FI_NomeiaRelatorioGerencialMFD Lib "BemaFI32.dll" (ByVal Codigo As String, ByVal Descricao As String) As Integer
    Public Declare Function Bematech_FI_NumeroCaixa Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_NumeroCupom Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_NumeroIntervencoes Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_NumeroLoja Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_NumeroOperacoesNaoFiscais Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_NumeroReducoes Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_NumeroSerieMFD Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_ProgramaHorarioVerao Lib "BemaFI32.dll" () As Integer
    Public Declare Function Bematech_FI_ReducaoZ Lib "BemaFI32.dll" (ByVal TempoParalisadoICMS As String, ByVal TempoParalisadoISSQN As String) As Integer
    Public Declare Function Bematech_FI_RelatorioGerencial Lib "BemaFI32.dll" (ByVal Texto As String) As Integer
    Public Declare Function Bematech_FI_RetornoAliquotas Lib "BemaFI32.dll" (ByVal Param1 As String) As Integer
    ''' <summary>
    ''' ByRef Integer parameters pass the address of the caller's variables, so ACK, ST1 and ST2
    ''' hold what the native code wrote once the call returns. The function result is separate from
    ''' these three values.
    ''' </summary>
    Public Declare Function Bematech_FI_RetornoImpressora Lib "BemaFI32.dll" (ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer) As Integer
    ''' <summary>
    ''' Same as Bematech_FI_RetornoImpressora plus a fourth ByRef slot, ST3, so callers need four
    ''' Integer variables.
    ''' </summary>
    Public Declare Function Bematech_FI_RetornoImpressoraMFD Lib "BemaFI32.dll" (ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer, ByRef ST3 As Integer) As Integer
    Public Declare Function Bematech_FI_Sangria Lib "BemaFI32.dll" (ByVal Valor As String) As Integer
    ''' <summary>
    ''' Estado is the single ByRef output. Pass a variable, not an expression, or the written value
    ''' is lost in a temporary.
    ''' </summary>
    Public Declare Function Bematech_FI_StatusEstendidoMFD Lib "BemaFI32.dll" (ByRef Estado As Integer) As Integer
    Public Declare Function Bematech_FI_SubTotal Lib "BemaFI32.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Bematech_FI_Suprimento Lib "BemaFI32.dll" (ByVal Valor As String, ByVal Forma As String) As Integer
    Public Declare Function Bematech_FI_TerminaFechamentoCupom Lib "BemaFI32.dll" (ByVal Mensagem As String) As Integer
    Public Declare Function Bematech_FI_UltimoItemVendido Lib "BemaFI32.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Bematech_FI_UsaComprovanteNaoFiscalVinculado Lib "BemaFI32.dll" (ByVal Texto As String) As Integer
    Public Declare Function Bematech_FI_UsaUnidadeMedida Lib "BemaFI32.dll" (ByVal Und As String) As Integer
    Public Declare Function Bematech_FI_VendaBruta Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    ''' <summary>
    ''' Casas is the only Integer among the nine arguments. Q, VrUnit and VrDesc go as text, so
    ''' their decimal format comes from the caller.
    ''' </summary>
    Public Declare Function Bematech_FI_VendeItem Lib "BemaFI32.dll" (ByVal Codigo As String, ByVal Und As String, ByVal Aliquota As String, ByVal Forma As String, ByVal Q As String, ByVal Casas As Integer, ByVal VrUnit As String, ByVal Desc As String, ByVal VrDesc As String) As Integer
    ''' <summary>
    ''' Same shape as Bematech_FI_RetornoImpressora, filling ACK, ST1 and ST2 through ByRef; the MFD
    ''' pair below adds ST3.
    ''' </summary>
    Public Declare Function Bematech_FI_VerificaEstadoImpressora Lib "BemaFI32.dll" (ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer) As Integer
    Public Declare Function Bematech_FI_VerificaEstadoImpressoraMFD Lib "BemaFI32.dll" (ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer, ByRef ST3 As Integer) As Integer
    Public Declare Function Bematech_FI_VerificaImpressoraLigada Lib "BemaFI32.dll" () As Integer
    Public Declare Function Bematech_FI_VerificaZPendente Lib "BemaFI32.dll" (ByVal Retorno As String) As Integer
    Public Declare Function Bematech_FI_VersaoDll Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Bematech_FI_VersaoFirmware Lib "BemaFI32.dll" (ByVal sRetorno As String) As Integer
    ''' <summary>
    ''' The sign_bema.dll exports take their file path and key values as ANSI strings; the fifth
    ''' argument of generateEAD is an unnamed String.
    ''' </summary>
    Public Declare Function generateEAD Lib "sign_bema.dll" (ByVal Arquivo As String, ByVal ChavePublica As String, ByVal ChavePrivada As String, ByVal RegistroEAD As String, ByVal Param5 As String) As Integer
    Public Declare Function genkkey Lib "sign_bema.dll" (ByVal ChavePublica As String, ByVal ChavePrivada As String) As Integer
    ''' <summary>
    ''' Takes a file path and a second String, RegistroMD5, and like the rest returns only an
    ''' Integer.
    ''' </summary>
    Public Declare Function md5FromFile Lib "sign_bema.dll" (ByVal Arquivo As String, ByVal RegistroMD5 As String) As Integer
    ''' <summary>
    ''' The second export from BemaMFD2.dll, after BemaGeraRegistrosTipoE; Inicio and Final are
    ''' passed as strings.
    ''' </summary>
    Public Declare Function RFD_ConvertedaMFDData Lib "BemaMFD2.dll" (ByVal Inicio As String, ByVal Final As String) As Integer
    ''' <summary>
    ''' Takes no arguments; like the other parameterless calls, its Integer result is the only
    ''' feedback.
    ''' </summary>
    Public Declare Function Bematech_FI_AbrePortaSerial Lib "BemaFI32.dll" () As Integer
    ''' <summary>
    ''' FormaPagto and OperacaoTef are both strings, so any flag in OperacaoTef is sent as text.
    ''' </summary>
    Public Declare Function Bematech_FI_ProgramaFormaPagamentoMFD Lib "BemaFI32.dll" (ByVal FormaPagto As String, ByVal OperacaoTef As String) As Integer
    ''' <summary>
    ''' Vinculo is an Integer passed by value as 32 bits, while Aliquota travels as text.
    ''' </summary>
    Public Declare Function Bematech_FI_ProgramaAliquota Lib "BemaFI32.dll" (ByVal Aliquota As String, ByVal Vinculo As Integer) As Integer

End Module
