''' <summary>
''' Declares the entry points of the native Elgin.dll and one helper that formats an error line.
''' Most functions take ANSI Strings and return an Integer code. Status comes back through ByRef
''' Integers in Elgin_FlagsFiscais, Elgin_RetornoImpressora, Elgin_VerificaEstadoImpressoraMFD and
''' Elgin_VerificaZPendente. VerErro does not query the library itself. It combines the code it is
''' given with the Public Str_Informacao declared in MdlDarumaFR, so that field must already hold
''' the matching text when VerErro runs.
''' </summary>
Module MdlElgin

    Public Declare Function Elgin_AberturaDoDia Lib "Elgin.dll" (ByVal Valor As String, ByVal Pagamento As String) As Integer
    Public Declare Function Elgin_AbreComprovanteNaoFiscalVinculado Lib "Elgin.dll" (ByVal Pagamento As String, ByVal Valor As String, ByVal Cupom As String) As Integer
    Public Declare Function Elgin_AbreCupomMFD Lib "Elgin.dll" (ByVal CNPJ As String, ByVal Nome As String, ByVal Endereco As String) As Integer
    Public Declare Function Elgin_AbreRelatorioGerencialMFD Lib "Elgin.dll" (ByVal Modelo As String) As Integer
    Public Declare Function Elgin_AcionaGaveta Lib "Elgin.dll" () As Integer
    Public Declare Function Elgin_AcionaGuilhotinaMFD Lib "Elgin.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Elgin_CancelaCupom Lib "Elgin.dll" () As Integer
    Public Declare Function Elgin_CancelaItemGenerico Lib "Elgin.dll" (ByVal Item As String) As Integer
    Public Declare Function Elgin_CGC_IE Lib "Elgin.dll" (ByVal EmpCNPJ As String, ByVal EmpInscricao As String) As Integer
    Public Declare Function Elgin_ClicheProprietario Lib "Elgin.dll" (ByVal ClicheECF As String) As Integer
    Public Declare Function Elgin_ContadorComprovantesCreditoMFD Lib "Elgin.dll" (ByVal CDC As String) As Integer
    Public Declare Function Elgin_ContadorCupomFiscalMFD Lib "Elgin.dll" (ByVal CCF As String) As Integer
    Public Declare Function Elgin_ContadorRelatoriosGerenciaisMFD Lib "Elgin.dll" (ByVal GRG As String) As Integer
    Public Declare Function Elgin_DadosUltimaReducaoMFD Lib "Elgin.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Elgin_DataHoraImpressora Lib "Elgin.dll" (ByVal Data As String, ByVal Hora As String) As Integer
    Public Declare Function Elgin_DataHoraSoftwareBasico Lib "Elgin.dll" (ByVal DataSW As String, ByVal HoraSW As String) As Integer
    Public Declare Function Elgin_DataMovimento Lib "Elgin.dll" (ByVal DtMovimento As String) As Integer
    ''' <summary>
    ''' Five positional Strings with no descriptive names. The compiler cannot check their order, so
    ''' keep it identical at each call, and do the same for the seven-String declarations below.
    ''' </summary>
    Public Declare Function Elgin_DownloadMFD Lib "Elgin.dll" (ByVal Param1 As String, ByVal Param2 As String, ByVal Param3 As String, ByVal Param4 As String, ByVal Param5 As String) As Integer
    Public Declare Function Elgin_EfetuaFormaPagamento Lib "Elgin.dll" (ByVal Pagamento As String, ByVal Valor As String) As Integer
    Public Declare Function Elgin_EstornoNaoFiscalVinculadoMFD Lib "Elgin.dll" (ByVal Ped As String, ByVal Doc As String, ByVal Val As String) As Integer
    Public Declare Function Elgin_FechaComprovanteNaoFiscalVinculado Lib "Elgin.dll" () As Integer
    Public Declare Function Elgin_FechaCupomResumido Lib "Elgin.dll" (ByVal Pagamento As String, ByVal Mensagem As String) As Integer
    Public Declare Function Elgin_FechaRelatorioGerencial Lib "Elgin.dll" () As Integer
    ''' <summary>
    ''' ByRef lets the library write its flag value into the caller's Integer.
    ''' </summary>
    Public Declare Function Elgin_FlagsFiscais Lib "Elgin.dll" (ByRef Estado As Integer) As Integer
    Public Declare Function Elgin_FormatoDadosMFD Lib "Elgin.dll" (ByVal Param1 As String, ByVal Param2 As String, ByVal Param3 As String, ByVal Param4 As String, ByVal Param5 As String, ByVal Param6 As String, ByVal Param7 As String) As Integer
    Public Declare Function Elgin_GeraArquivoATO17Binario Lib "Elgin.dll" (ByVal Param1 As String, ByVal Param2 As String, ByVal Inicio As String, ByVal Final As String, ByVal Param5 As String, ByVal Param6 As String, ByVal Param7 As String) As Integer
    Public Declare Function Elgin_GrandeTotal Lib "Elgin.dll" (ByVal GDT As String) As Integer
    Public Declare Function Elgin_HabilitaDesabilitaRetornoEstendidoMFD Lib "Elgin.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Elgin_IniciaFechamentoCupom Lib "Elgin.dll" (ByVal Desconto_Acrescimo As String, ByVal Tipo_Desconto_Acrescimo As String, ByVal Valor_Desconto_Acrescimo As String) As Integer
    ''' <summary>
    ''' Each of these four takes a third String, unlike the two-argument
    ''' Daruma_FI_LeituraMemoriaFiscal declarations in MdlDaruma.
    ''' </summary>
    Public Declare Function Elgin_LeituraMemoriaFiscalData Lib "Elgin.dll" (ByVal Inicio As String, ByVal Final As String, ByVal Resposta2 As String) As Integer
    Public Declare Function Elgin_LeituraMemoriaFiscalReducao Lib "Elgin.dll" (ByVal Inicio As String, ByVal Final As String, ByVal Resposta2 As String) As Integer
    Public Declare Function Elgin_LeituraMemoriaFiscalSerialData Lib "Elgin.dll" (ByVal Inicio As String, ByVal Final As String, ByVal Resposta2 As String) As Integer
    Public Declare Function Elgin_LeituraMemoriaFiscalSerialReducao Lib "Elgin.dll" (ByVal Inicio As String, ByVal Final As String, ByVal Resposta2 As String) As Integer
    Public Declare Function Elgin_LeituraX Lib "Elgin.dll" () As Integer
    Public Declare Function Elgin_LeituraXSerial Lib "Elgin.dll" () As Integer
    Public Declare Function Elgin_MarcaModeloTipoImpressoraMFD Lib "Elgin.dll" (ByVal MarcaECF As String, ByVal ModeloECF As String, ByVal TipoECF As String) As Integer
    Public Declare Function Elgin_NomeiaRelatorioGerencialMFD Lib "Elgin.dll" (ByVal Codigo As String, ByVal Descricao As String) As Integer
    Public Declare Function Elgin_NumeroCaixa Lib "Elgin.dll" (ByVal NumeroECF As String) As Integer
    Public Declare Function Elgin_NumeroCupom Lib "Elgin.dll" (ByVal COO As String) As Integer
    Public Declare Function Elgin_NumeroIntervencoes Lib "Elgin.dll" (ByVal CRO As String) As Integer
    Public Declare Function Elgin_NumeroLoja Lib "Elgin.dll" (ByVal LojaECF As String) As Integer
    Public Declare Function Elgin_NumeroOperacoesNaoFiscais Lib "Elgin.dll" (ByVal GNF As String) As Integer
    Public Declare Function Elgin_NumeroReducoes Lib "Elgin.dll" (ByVal CRZ As String) As Integer
    Public Declare Function Elgin_NumeroSerie Lib "Elgin.dll" (ByVal SerieECF As String) As Integer
    Public Declare Function Elgin_ProgramaHorarioVerao Lib "Elgin.dll" () As Integer
    Public Declare Function Elgin_ReducaoZ Lib "Elgin.dll" (ByVal TempoParalisadoICMS As String, ByVal TempoParalisadoISSQN As String) As Integer
    Public Declare Function Elgin_RelatorioGerencial Lib "Elgin.dll" (ByVal Texto As String) As Integer
    ''' <summary>
    ''' Opcao is the only Integer, and the thirteen Strings after it are positional. The address
    ''' fields come in a different order from Daruma_Sintegra_GerarRegistrosArq, so arguments cannot
    ''' be carried across unchanged.
    ''' </summary>
    Public Declare Function Elgin_RelatorioSintegraMFD Lib "Elgin.dll" (ByVal Opcao As Integer, ByVal file_destino As String, ByVal Mes As String, ByVal Ano As String, ByVal Razao As String, ByVal Logradouro As String, ByVal Numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal Municipio As String, ByVal CEP As String, ByVal Telefone As String, ByVal Fax As String, ByVal Contato As String) As Integer
    Public Declare Function Elgin_RetornoAliquotas Lib "Elgin.dll" (ByVal Param1 As String) As Integer
    ''' <summary>
    ''' CodErro is written back through ByRef. The String argument is passed ByVal and has no link
    ''' to the Public Str_Informacao unless the caller passes that field as the argument.
    ''' </summary>
    Public Declare Function Elgin_RetornoImpressora Lib "Elgin.dll" (ByRef CodErro As Integer, ByVal Str_Informacao As String) As Integer
    Public Declare Function Elgin_Sangria Lib "Elgin.dll" (ByVal Valor As String) As Integer
    Public Declare Function Elgin_SubTotal Lib "Elgin.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Elgin_Suprimento Lib "Elgin.dll" (ByVal Valor As String, ByVal Forma As String) As Integer
    Public Declare Function Elgin_TerminaFechamentoCupom Lib "Elgin.dll" (ByVal Mensagem As String) As Integer
    Public Declare Function Elgin_UltimoItemVendido Lib "Elgin.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Elgin_UsaComprovanteNaoFiscalVinculado Lib "Elgin.dll" (ByVal Texto As String) As Integer
    Public Declare Function Elgin_VendaBruta Lib "Elgin.dll" (ByVal VBD As String) As Integer
    ''' <summary>
    ''' The second parameter is Und here, whereas Daruma_FI_VendeItem has Descricao in that
    ''' position, and the last two are TpDesconto and DescontoAux. Keep each library's order.
    ''' </summary>
    Public Declare Function Elgin_VendeItem Lib "Elgin.dll" (ByVal Codigo As String, ByVal Und As String, ByVal Aliquota As String, ByVal Forma As String, ByVal Q As String, ByVal Casas As Integer, ByVal VrUnit As String, ByVal TpDesconto As String, ByVal DescontoAux As String) As Integer
    ''' <summary>
    ''' Fills four status Integers, one more than the Daruma triple, so callers need a fourth
    ''' variable.
    ''' </summary>
    Public Declare Function Elgin_VerificaEstadoImpressoraMFD Lib "Elgin.dll" (ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer, ByRef ST3 As Integer) As Integer
    Public Declare Function Elgin_VerificaImpressoraLigada Lib "Elgin.dll" () As Integer
    ''' <summary>
    ''' Returns its answer in a ByRef Integer, while Daruma_FI_VerificaZPendente and
    ''' rVerificarReducaoZ_ECF_Daruma take a String instead.
    ''' </summary>
    Public Declare Function Elgin_VerificaZPendente Lib "Elgin.dll" (ByRef Retornoint As Integer) As Integer
    Public Declare Function Elgin_VersaoFirmware Lib "Elgin.dll" (ByVal FirmwareECF As String) As Integer
    Public Declare Function Elgin_AbrePortaSerial Lib "Elgin.dll" () As Integer
    ''' <summary>
    ''' Takes two Strings, unlike the single String of Daruma_FI_ProgramaFormasPagamento.
    ''' </summary>
    Public Declare Function Elgin_ProgramaFormaPagamentoMFD Lib "Elgin.dll" (ByVal FormaPagto As String, ByVal OperacaoTef As String) As Integer
    ''' <summary>
    ''' Vinculo is an Integer here, as in Daruma_FI_ProgramaAliquota, while the Epson counterpart
    ''' takes a Boolean.
    ''' </summary>
    Public Declare Function Elgin_ProgramaAliquota Lib "Elgin.dll" (ByVal Aliquota As String, ByVal Vinculo As Integer) As Integer

    ''' <summary>
    ''' Formats an error line from the given code and the trimmed shared Str_Informacao, reading
    ''' that field as it stands without refreshing it. For example, CodErro "5" with Str_Informacao
    ''' "  texto  " returns Código de erro 5 - texto.
    ''' </summary>
    Public Function VerErro(ByVal CodErro As String) As String
        Return "Código de erro " & CodErro & " - " & Trim(Str_Informacao)
    End Function

End Module
