''' <summary>
''' Declares the entry points of the native DarumaFrameWork.dll and holds two Public variables that
''' other modules read. Module members are visible project-wide, so RetornoEpson tests iRetorno and
''' VerErro prints Str_Informacao. A caller must therefore store a value in each before calling
''' those helpers. Error and warning text comes back through StringBuilder buffers and numeric
''' status through ByRef Integers. All other arguments are ANSI Strings, and each call returns an
''' Integer code.
''' </summary>
Module MdlDarumaFR

    ''' <summary>
    ''' Shared return code. Nothing in this module sets it, and RetornoEpson treats 0 as success and
    ''' any other value as an error to display.
    ''' </summary>
    Public iRetorno As Integer
    ''' <summary>
    ''' Shared text read by VerErro in MdlElgin. The parameters named Str_Informacao in the
    ''' declarations below are separate parameters and do not update this field.
    ''' </summary>
    Public Str_Informacao As String

    Public Declare Function confCadastrar_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Campo As String, ByVal Descricao As String, ByVal pt As String) As Integer
    Public Declare Function confHabilitarHorarioVerao_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function eAbrirGaveta_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function eAcionarGuilhotina_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Param2 As String) As Integer
    ''' <summary>
    ''' StringBuilder parameters are marshaled as writable buffers, so the library can fill in the
    ''' text. The caller must give the builder enough capacity before the call.
    ''' </summary>
    Public Declare Function eInterpretarAviso_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal strRetPadraoAviso As Integer, ByVal stAviso As System.Text.StringBuilder) As Integer
    Public Declare Function eInterpretarErro_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal strRetPadraoStatus As Integer, ByVal stSintaxeCMD As System.Text.StringBuilder) As Integer
    Public Declare Function eInterpretarRetorno_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal strRetPadraoRetorno As Integer, ByVal stRetorno As System.Text.StringBuilder) As Integer
    Public Declare Function eVerificarVersaoDLL_Daruma Lib "DarumaFrameWork.dll" (ByVal sRetorno As String) As Integer
    ''' <summary>
    ''' The argument order differs from Daruma_FI_AbreComprovanteNaoFiscalVinculado in MdlDaruma,
    ''' which takes Pagamento, Valor and Cupom in that order. Here Valor comes last, so calls cannot
    ''' move between the two libraries without reordering.
    ''' </summary>
    Public Declare Function iCCDAbrirSimplificado_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Pagamento As String, ByVal Param2 As String, ByVal Cupom As String, ByVal Valor As String) As Integer
    Public Declare Function iCCDFechar_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iCCDImprimirArquivo_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Texto As String) As Integer
    Public Declare Function iCCDImprimirTexto_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Texto As String) As Integer
    Public Declare Function iCFAbrir_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal CNPJ As String, ByVal Nome As String, ByVal Endereco As String) As Integer
    Public Declare Function iCFAbrirPadrao_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iCFCancelar_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iCFCancelarItem_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Item As String) As Integer
    Public Declare Function iCFEfetuarPagamento_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Pagamento As String, ByVal Valor As String, ByVal BlnAux As String) As Integer
    Public Declare Function iCFEfetuarPagamentoPadrao_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iCFEncerrarConfigMsg_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal StrStrn As String) As Integer
    Public Declare Function iCFTotalizarCupom_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Param1 As String, ByVal Valor_Desconto_Acrescimo As String) As Integer
    Public Declare Function iCFTotalizarCupomPadrao_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    ''' <summary>
    ''' Eight Strings of the same type run in a fixed order, so a swapped pair still compiles.
    ''' Compare the different order of iCFVenderSemDesc_ECF_Daruma below before reusing arguments.
    ''' </summary>
    Public Declare Function iCFVender_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Aliquota As String, ByVal nPorcento As String, ByVal VrUnit As String, ByVal Forma As String, ByVal Desc As String, ByVal Codigo As String, ByVal Und As String, ByVal Descricao As String) As Integer
    Public Declare Function iCFVenderSemDesc_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Aliquota As String, ByVal Q As String, ByVal nPorcento As String, ByVal Codigo As String, ByVal Und As String, ByVal Unidade As String) As Integer
    Public Declare Function iLeituraX_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iReducaoZ_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal TempoParalisadoICMS As String, ByVal TempoParalisadoISSQN As String) As Integer
    Public Declare Function iRGAbrirPadrao_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iRGFechar_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iRGImprimirTexto_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Texto As String) As Integer
    Public Declare Function iSangria_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Valor As String, ByVal Texto As String) As Integer
    Public Declare Function iSuprimento_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Valor As String, ByVal Forma As String) As Integer
    Public Declare Function rCFSubTotal_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Param1 As String) As Integer
    ''' <summary>
    ''' Mixes a String input with a ByRef Integer that the library writes back into the caller's
    ''' variable.
    ''' </summary>
    Public Declare Function rCFVerificarStatus_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Str_Informacao As String, ByRef Informacao2 As Integer) As Integer
    Public Declare Function rDataHoraImpressora_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Data As String, ByVal Hora As String) As Integer
    Public Declare Function regAlterarValor_Daruma Lib "DarumaFrameWork.dll" (ByVal iCfgNome As String, ByVal iCfgValor As String) As Integer
    Public Declare Function rGerarRelatorio_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal iCfgNome As String, ByVal iCfgValor As String, ByVal iDtInicial As String, ByVal iDtFinal As String) As Integer
    Public Declare Function rInfoEstentida1_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal COO As String) As Integer
    Public Declare Function rLeituraX_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function rRetornarDadosReducaoZ_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Param1 As String) As Integer
    Public Declare Function rRetornarInformacao_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal sIndice As String, ByVal sRetorno As String) As Integer
    ''' <summary>
    ''' Writes two Integers into the caller's variables. Their parameter names match the Integer
    ''' inputs of eInterpretarErro_ECF_Daruma and eInterpretarAviso_ECF_Daruma, which take those
    ''' values by value.
    ''' </summary>
    Public Declare Function rStatusUltimoCmdInt_ECF_Daruma Lib "DarumaFrameWork.dll" (ByRef strRetPadraoStatus As Integer, ByRef strRetPadraoAviso As Integer) As Integer
    Public Declare Function rVerificarImpressoraLigada_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function rVerificarReducaoZ_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal Retorno As String) As Integer

End Module
