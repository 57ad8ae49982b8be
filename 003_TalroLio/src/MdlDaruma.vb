''' <summary>
''' Binds the program to the native Daruma32.dll through Declare statements and adds one shared
''' error reporter. Almost every call passes values as ANSI Strings and returns an Integer code. The
''' exceptions are the ByRef Integer status triples of Daruma_FI_RetornoImpressora and
''' Daruma_FI_VerificaEstadoImpressora, and the Integer Casas and Vinculo arguments. RetornoDaruma
''' pulls the printer status and the extended error text from the library and hands them to
''' Erro_Daruma, which formats the single message shown to the user.
''' </summary>
Module MdlDaruma

    Public Declare Function Daruma_FI_AbreComprovanteNaoFiscalVinculado Lib "Daruma32.dll" (ByVal Pagamento As String, ByVal Valor As String, ByVal Cupom As String) As Integer
    Public Declare Function Daruma_FI_AbreCupom Lib "Daruma32.dll" (ByVal StrCNPJ As String) As Integer
    Public Declare Function Daruma_FI_AbreRelatorioGerencial Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FI_AcionaGaveta Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FI_CancelaCupom Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FI_CancelaItemGenerico Lib "Daruma32.dll" (ByVal Item As String) As Integer
    Public Declare Function Daruma_FI_COO Lib "Daruma32.dll" (ByVal Param1 As String, ByVal sNumCupom As String) As Integer
    Public Declare Function Daruma_FI_DadosUltimaReducao Lib "Daruma32.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Daruma_FI_DataHoraImpressora Lib "Daruma32.dll" (ByVal Data As String, ByVal Hora As String) As Integer
    Public Declare Function Daruma_FI_EfetuaFormaPagamento Lib "Daruma32.dll" (ByVal Pagamento As String, ByVal Valor As String) As Integer
    Public Declare Function Daruma_FI_FechaComprovanteNaoFiscalVinculado Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FI_FechaCupomResumido Lib "Daruma32.dll" (ByVal Pagamento As String, ByVal StrStrn As String) As Integer
    Public Declare Function Daruma_FI_FechaRelatorioGerencial Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FI_FundoCaixa Lib "Daruma32.dll" (ByVal Valor As String, ByVal Pagamento As String) As Integer
    Public Declare Function Daruma_FI_GrandeTotal Lib "Daruma32.dll" (ByVal sTotal As String) As Integer
    Public Declare Function Daruma_FI_IdentificaConsumidor Lib "Daruma32.dll" (ByVal StrNome As String, ByVal StrEndereco As String, ByVal StrCNPJ As String) As Integer
    Public Declare Function Daruma_FI_IniciaFechamentoCupom Lib "Daruma32.dll" (ByVal Desconto_Acrescimo As String, ByVal Tipo_Desconto_Acrescimo As String, ByVal Valor_Desconto_Acrescimo As String) As Integer
    Public Declare Function Daruma_FI_LeituraMemoriaFiscalData Lib "Daruma32.dll" (ByVal Inicio As String, ByVal Final As String) As Integer
    Public Declare Function Daruma_FI_LeituraMemoriaFiscalReducao Lib "Daruma32.dll" (ByVal Inicio As String, ByVal Final As String) As Integer
    Public Declare Function Daruma_FI_LeituraMemoriaFiscalSerialData Lib "Daruma32.dll" (ByVal Inicio As String, ByVal Final As String) As Integer
    Public Declare Function Daruma_FI_LeituraMemoriaFiscalSerialReducao Lib "Daruma32.dll" (ByVal Inicio As String, ByVal Final As String) As Integer
    Public Declare Function Daruma_FI_LeituraX Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FI_LeituraXSerial Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FI_ProgramaHorarioVerao Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FI_ReducaoZ Lib "Daruma32.dll" (ByVal TempoParalisadoICMS As String, ByVal TempoParalisadoISSQN As String) As Integer
    Public Declare Function Daruma_FI_RelatorioGerencial Lib "Daruma32.dll" (ByVal Texto As String) As Integer
    Public Declare Function Daruma_FI_RetornaErroExtendido Lib "Daruma32.dll" (ByVal Erro1 As String) As Integer
    Public Declare Function Daruma_FI_RetornarVersaoDLL Lib "Daruma32.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function Daruma_FI_RetornoAliquotas Lib "Daruma32.dll" (ByVal Param1 As String) As Integer
    ''' <summary>
    ''' ByRef makes the library write the three status integers straight into the caller's
    ''' variables, and RetornoDaruma relies on this to display them.
    ''' </summary>
    Public Declare Function Daruma_FI_RetornoImpressora Lib "Daruma32.dll" (ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer) As Integer
    Public Declare Function Daruma_FI_Sangria Lib "Daruma32.dll" (ByVal Valor As String) As Integer
    Public Declare Function Daruma_FI_StatusComprovanteNaoFiscalVinculado Lib "Daruma32.dll" (ByVal Str_Informacao As String) As Integer
    Public Declare Function Daruma_FI_StatusCupomFiscal Lib "Daruma32.dll" (ByVal Str_Informacao As String) As Integer
    Public Declare Function Daruma_FI_StatusRelatorioGerencial Lib "Daruma32.dll" (ByVal Str_Informacao As String) As Integer
    Public Declare Function Daruma_FI_SubTotal Lib "Daruma32.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Daruma_FI_Suprimento Lib "Daruma32.dll" (ByVal Valor As String, ByVal Forma As String) As Integer
    Public Declare Function Daruma_FI_TerminaFechamentoCupom Lib "Daruma32.dll" (ByVal StrStrn As String) As Integer
    Public Declare Function Daruma_FI_TipoUltimoDocumento Lib "Daruma32.dll" (ByVal Str_Informacao As String) As Integer
    Public Declare Function Daruma_FI_UltimoItemVendido Lib "Daruma32.dll" (ByVal Param1 As String) As Integer
    Public Declare Function Daruma_FI_UsaComprovanteNaoFiscalVinculado Lib "Daruma32.dll" (ByVal Texto As String) As Integer
    Public Declare Function Daruma_FI_UsaUnidadeMedida Lib "Daruma32.dll" (ByVal Und As String) As Integer
    Public Declare Function Daruma_FI_VendaBruta Lib "Daruma32.dll" (ByVal sRetorno As String) As Integer
    ''' <summary>
    ''' Quantity and unit price are passed as Strings while Casas is the only Integer, so all number
    ''' formatting must happen before the call. Keep the nine arguments in this order, since the
    ''' compiler cannot tell one String from another.
    ''' </summary>
    Public Declare Function Daruma_FI_VendeItem Lib "Daruma32.dll" (ByVal Codigo As String, ByVal Descricao As String, ByVal Aliquota As String, ByVal Forma As String, ByVal Q As String, ByVal Casas As Integer, ByVal VrUnit As String, ByVal Desc As String, ByVal VrDesc As String) As Integer
    ''' <summary>
    ''' This has the same ByRef triple shape as Daruma_FI_RetornoImpressora, so both calls can fill
    ''' the same three Integer variables.
    ''' </summary>
    Public Declare Function Daruma_FI_VerificaEstadoImpressora Lib "Daruma32.dll" (ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer) As Integer
    Public Declare Function Daruma_FI_VerificaImpressoraLigada Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FI_VerificaZPendente Lib "Daruma32.dll" (ByVal Retorno As String) As Integer
    Public Declare Function Daruma_FIMFD_AcionarGuilhotina Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FIMFD_DownloadDaMFD Lib "Daruma32.dll" (ByVal Inicio As String, ByVal Final As String) As Integer
    Public Declare Function Daruma_FIMFD_GerarAtoCotepePafCOO Lib "Daruma32.dll" (ByVal Param1 As String, ByVal Param2 As String) As Integer
    Public Declare Function Daruma_FIMFD_GerarAtoCotepePafData Lib "Daruma32.dll" (ByVal Param1 As String, ByVal Param2 As String) As Integer
    Public Declare Function Daruma_FIMFD_GerarMFPAF_Data Lib "Daruma32.dll" (ByVal Param1 As String, ByVal Param2 As String) As Integer
    Public Declare Function Daruma_FIMFD_ProgramaRelatoriosGerenciais Lib "Daruma32.dll" (ByVal Descricao As String) As Integer
    Public Declare Function Daruma_FIMFD_RetornaInformacao Lib "Daruma32.dll" (ByVal sIndice As String, ByVal sRetorno As String) As Integer
    Public Declare Function Daruma_Registry_AlterarRegistry Lib "Daruma32.dll" (ByVal Param1 As String, ByVal Param2 As String, ByVal valor As String) As Integer
    Public Declare Function Daruma_Registry_MFD_LeituraMFCompleta Lib "Daruma32.dll" (ByVal Resultado As String) As Integer
    Public Declare Function Daruma_Registry_Path Lib "Daruma32.dll" (ByVal PathName As String) As Integer
    ''' <summary>
    ''' Fourteen String parameters run in a row, so a swapped pair still compiles. Match this order
    ''' exactly at each call.
    ''' </summary>
    Public Declare Function Daruma_Sintegra_GerarRegistrosArq Lib "Daruma32.dll" (ByVal Inicio As String, ByVal Final As String, ByVal Municipio As String, ByVal Fax As String, ByVal Cod_Convenio As String, ByVal Cod_Natureza As String, ByVal Cod_Finalidade As String, ByVal Logradouro As String, ByVal Numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal CEP As String, ByVal Contato As String, ByVal Telefone As String) As Integer
    Public Declare Function Daruma_TEF_ImprimirResposta Lib "Daruma32.dll" (ByVal Texto As String, ByVal Tipo As String, ByVal Posição As String) As Integer
    ''' <summary>
    ''' These last three declarations follow the same conventions. Daruma_FI_ProgramaAliquota takes
    ''' its Vinculo as an Integer rather than a String.
    ''' </summary>
    Public Declare Function Daruma_FI_AbrePortaSerial Lib "Daruma32.dll" () As Integer
    Public Declare Function Daruma_FI_ProgramaFormasPagamento Lib "Daruma32.dll" (ByVal FormasPagamento As String) As Integer
    Public Declare Function Daruma_FI_ProgramaAliquota Lib "Daruma32.dll" (ByVal Aliquota As String, ByVal Vinculo As Integer) As Integer

    ''' <summary>
    ''' Reports the last Daruma failure to the user and yields False. It runs the two library
    ''' queries in sequence, ignores their return codes, and shows the result in a blocking message
    ''' box. Because every path returns False, a caller can write Return RetornoDaruma() to report
    ''' and fail in one step.
    ''' </summary>
    Public Function RetornoDaruma() As Boolean
        ' All three variables are Integer and start at 0, so if the status call writes nothing the
        ' message shows ACK: 0  ST1: 0  ST2: 0.
        Dim ACK, ST1, ST2 As Integer
        ' The string is pre-sized to four spaces to serve as the buffer for the extended error
        ' call. Erro_Daruma trims the padding before display.
        Dim Erro As String = Space(4)
        ' Status is read before the extended error text, and neither return value is checked. A
        ' failing query therefore still reaches the message below, showing whatever the variables
        ' hold.
        Daruma_FI_RetornoImpressora(ACK, ST1, ST2)
        Daruma_FI_RetornaErroExtendido(Erro)
        MsgBox(Erro_Daruma(Erro, ACK, ST1, ST2), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
        ' Returns False unconditionally, so RetornoDaruma never signals success.
        Return False
    End Function

    ''' <summary>
    ''' Builds the message text: a header line, a blank line, the trimmed error text, then the three
    ''' status numbers on one line separated by two spaces. For example, Erro " 12 " with ACK 1, ST1
    ''' 2 and ST2 3 gives the lines Erro: 12 and ACK: 1  ST1: 2  ST2: 3. The line breaks are bare
    ''' vbCr characters.
    ''' </summary>
    Public Function Erro_Daruma(ByVal Erro As String, ByVal ACK As Integer, ByVal ST1 As Integer, ByVal ST2 As Integer) As String
        Return "Retorno DARUMA...!!!" & vbCr & vbCr & "Erro: " & Trim(Erro) & vbCr & "ACK: " & ACK & "  ST1: " & ST1 & "  ST2: " & ST2
    End Function

End Module
