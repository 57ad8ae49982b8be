''' <summary>
''' Declares the entry points of the native InterfaceEpson.dll and one helper that turns a stored
''' return code into a user message. Besides ANSI Strings and Integers, several functions take
''' Boolean arguments, which a Declare passes by default as 4-byte Win32 BOOL values. Nothing here
''' stores the code a call returns. A caller has to assign that result to the Public iRetorno from
''' MdlDarumaFR before calling RetornoEpson, or the helper will judge a stale value.
''' </summary>
Module MdlEpson

    Public Declare Function EPSON_Config_Horario_Verao_Habilita Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_Config_Relatorio_Gerencial Lib "InterfaceEpson.dll" (ByVal Descricao As String) As Integer
    ''' <summary>
    ''' The CNPJ String comes first and the last argument is an Integer. The three Strings between
    ''' them are positional.
    ''' </summary>
    Public Declare Function EPSON_Fiscal_Abrir_Cupom Lib "InterfaceEpson.dll" (ByVal CNPJ As String, ByVal Param2 As String, ByVal Param3 As String, ByVal Param4 As String, ByVal Param5 As Integer) As Integer
    Public Declare Function EPSON_Fiscal_Cancelar_Cupom Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_Fiscal_Cancelar_Item Lib "InterfaceEpson.dll" (ByVal Item As String) As Integer
    Public Declare Function EPSON_Fiscal_Dados_Usuario Lib "InterfaceEpson.dll" (ByVal CNPJ As String, ByVal StrData As String, ByVal Param3 As String, ByVal Param4 As String, ByVal Param5 As Integer) As Integer
    ''' <summary>
    ''' Two Boolean flags follow the Integer. They are marshaled as BOOL, so True and False arrive
    ''' as 1 and 0.
    ''' </summary>
    Public Declare Function EPSON_Fiscal_Desconto_Acrescimo_Subtotal Lib "InterfaceEpson.dll" (ByVal Valor_Desconto_Acrescimo As String, ByVal Param2 As Integer, ByVal Param3 As Boolean, ByVal Param4 As Boolean) As Integer
    Public Declare Function EPSON_Fiscal_Fechar_Cupom Lib "InterfaceEpson.dll" (ByVal Param1 As Boolean, ByVal Param2 As Boolean) As Integer
    Public Declare Function EPSON_Fiscal_Fechar_CupomEx Lib "InterfaceEpson.dll" (ByVal StrStrn As String) As Integer
    Public Declare Function EPSON_Fiscal_Mensagem_Aplicacao Lib "InterfaceEpson.dll" (ByVal Mensagem As String, ByVal StrStrn As String) As Integer
    Public Declare Function EPSON_Fiscal_Obter_SubTotal Lib "InterfaceEpson.dll" (ByVal Param1 As String) As Integer
    ''' <summary>
    ''' Tipo is the only Integer among the five arguments. The code, the value and the two trailing
    ''' Strings are positional.
    ''' </summary>
    Public Declare Function EPSON_Fiscal_Pagamento Lib "InterfaceEpson.dll" (ByVal CodPagamento As String, ByVal Valor1 As String, ByVal Tipo As Integer, ByVal Agrupamento As String, ByVal Estorno As String) As Integer
    ''' <summary>
    ''' Nine arguments mix Strings with three Integers: Casas, Param7 and Param9. The order differs
    ''' from Daruma_FI_VendeItem and Elgin_VendeItem, so arguments cannot be copied between vendors
    ''' unchanged.
    ''' </summary>
    Public Declare Function EPSON_Fiscal_Vender_Item Lib "InterfaceEpson.dll" (ByVal Codigo As String, ByVal Und As String, ByVal Q As String, ByVal Casas As Integer, ByVal Unidade As String, ByVal VrUnit As String, ByVal Param7 As Integer, ByVal Aliquota As String, ByVal Param9 As Integer) As Integer
    Public Declare Function EPSON_Impressora_Abrir_Gaveta Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_Impressora_Cortar_Papel Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_NaoFiscal_Abrir_CCD Lib "InterfaceEpson.dll" (ByVal CodPagamento As String, ByVal Valor As String, ByVal Param3 As Integer, ByVal Param4 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Abrir_Relatorio_Gerencial Lib "InterfaceEpson.dll" (ByVal Modelo As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Cancelar_CCD Lib "InterfaceEpson.dll" (ByVal CodPagamento As String, ByVal Val As String, ByVal Tipo As Integer, ByVal Apelido As String, ByVal Cupom As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Fechar_CCD Lib "InterfaceEpson.dll" (ByVal Param1 As Boolean) As Integer
    Public Declare Function EPSON_NaoFiscal_Fechar_Relatorio_Gerencial Lib "InterfaceEpson.dll" (ByVal Param1 As Boolean) As Integer
    Public Declare Function EPSON_NaoFiscal_Fundo_Troco Lib "InterfaceEpson.dll" (ByVal Valor1 As String, ByVal Param2 As Integer) As Integer
    Public Declare Function EPSON_NaoFiscal_Imprimir_Linha Lib "InterfaceEpson.dll" (ByVal Mensagem As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Sangria Lib "InterfaceEpson.dll" (ByVal Valor As String, ByVal Param2 As Integer) As Integer
    Public Declare Function EPSON_Obter_Arquivos_Binarios Lib "InterfaceEpson.dll" (ByVal iCOOInicial As String, ByVal iCOOFinal As String, ByVal iTipoDownload As Integer, ByVal sCaminho As String, ByVal sCaminho1 As String) As Integer
    Public Declare Function EPSON_Obter_AtoCOTEPE_SeparadoEX Lib "InterfaceEpson.dll" (ByVal iCOOInicial As String, ByVal Param2 As Integer) As Integer
    Public Declare Function EPSON_Obter_Cliche_Usuario Lib "InterfaceEpson.dll" (ByVal ClicheECF As String) As Integer
    Public Declare Function EPSON_Obter_Contadores Lib "InterfaceEpson.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function EPSON_Obter_Dados_Arquivos_MF_MFD Lib "InterfaceEpson.dll" (ByVal iCOOInicial As String, ByVal iCOOFinal As String, ByVal iImpressora As Integer, ByVal iTipoGeracao As Integer, ByVal iTipoMF As Integer, ByVal iTipoTDM As Integer, ByVal sNomeARQGerado As String, ByVal sCaminho As String, ByVal sCaminho1 As String) As Integer
    Public Declare Function EPSON_Obter_Dados_Impressora Lib "InterfaceEpson.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function EPSON_Obter_Dados_MF_MFD Lib "InterfaceEpson.dll" (ByVal Inicio As String, ByVal Final As String, ByVal Param3 As Integer, ByVal Param4 As Integer, ByVal Param5 As Integer, ByVal Param6 As Integer, ByVal Param7 As String) As Integer
    Public Declare Function EPSON_Obter_Dados_Ultima_RZ Lib "InterfaceEpson.dll" (ByVal Param1 As String) As Integer
    Public Declare Function EPSON_Obter_Estado_Cupom Lib "InterfaceEpson.dll" (ByVal Str_Informacao As String) As Integer
    Public Declare Function EPSON_Obter_Estado_MFD Lib "InterfaceEpson.dll" (ByVal Str_Informacao As String) As Integer
    Public Declare Function EPSON_Obter_GT Lib "InterfaceEpson.dll" (ByVal sRetorno As String) As Integer
    Public Declare Function EPSON_Obter_Hora_Relogio Lib "InterfaceEpson.dll" (ByVal Str_Informacao As String) As Integer
    Public Declare Function EPSON_Obter_Numero_ECF_Loja Lib "InterfaceEpson.dll" (ByVal sIndice As String) As Integer
    Public Declare Function EPSON_Obter_Numero_Ultimo_Item Lib "InterfaceEpson.dll" (ByVal Param1 As String) As Integer
    Public Declare Function EPSON_Obter_Tabela_Aliquotas Lib "InterfaceEpson.dll" (ByVal Param1 As String) As Integer
    Public Declare Function EPSON_Obter_Versao_DLL Lib "InterfaceEpson.dll" (ByVal VersaoDLL As String) As Integer
    Public Declare Function EPSON_RelatorioFiscal_LeituraX Lib "InterfaceEpson.dll" () As Integer
    ''' <summary>
    ''' Takes two Strings, an Integer and a trailing String, which is two more arguments than the
    ''' Daruma and Elgin ReducaoZ calls.
    ''' </summary>
    Public Declare Function EPSON_RelatorioFiscal_RZ Lib "InterfaceEpson.dll" (ByVal TempoParalisadoICMS As String, ByVal TempoParalisadoISSQN As String, ByVal iTotaisDispensados As Integer, ByVal strStatus As String) As Integer
    Public Declare Function EPSON_RelatorioFiscal_Salvar_LeituraX Lib "InterfaceEpson.dll" (ByVal cFile As String) As Integer
    ''' <summary>
    ''' Both speed and port are Integers here, while the Daruma and Elgin serial-open calls take no
    ''' arguments.
    ''' </summary>
    Public Declare Function EPSON_Serial_Abrir_Porta Lib "InterfaceEpson.dll" (ByVal Velocidade As Integer, ByVal Porta As Integer) As Integer
    ''' <summary>
    ''' Vinculado is a Boolean and Numero an Integer, whereas Daruma and Elgin program payment forms
    ''' with Strings only.
    ''' </summary>
    Public Declare Function EPSON_Config_Forma_Pagamento Lib "InterfaceEpson.dll" (ByVal Vinculado As Boolean, ByVal Numero As Integer, ByVal Descricao As String) As Integer
    Public Declare Function EPSON_Config_Aliquota Lib "InterfaceEpson.dll" (ByVal Aliquota As String, ByVal ISS As Boolean) As Integer

    ''' <summary>
    ''' Treats iRetorno as the result of the last Epson call. A value of 0 returns True with no
    ''' message. Any other value is shown in hexadecimal in a blocking critical message box, and the
    ''' function returns False.
    ''' </summary>
    Public Function RetornoEpson() As Boolean
        If iRetorno = 0 Then Return True
        ' Hex prints the code in base 16 without a prefix. For example, iRetorno 255 shows as FF,
        ' and a negative value shows its 32-bit two's complement, so -1 shows as FFFFFFFF.
        MsgBox("Retorno EPSON...!!!" & vbCr & vbCr & "Erro nº.: " & Hex(iRetorno), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TalroLio")
        ' Reached only for a nonzero code, after the user has closed the message box.
        Return False
    End Function

End Module
