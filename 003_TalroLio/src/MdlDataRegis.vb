''' <summary>
''' Wraps the DLLG2 native library so that each printer command becomes one VB function taking its
''' arguments as strings. Every wrapper runs the same sequence on the channel it is given:
''' DLLG2_LimpaParams, then DLLG2_AdicionaParam for each non-empty argument with a type code from
''' the PARAMETRO constants, then DLLG2_ExecutaComando with the command name, then
''' DLLG2_ObtemCodErro. A positive code makes the wrapper fetch the error name into the shared field
''' Retorno1, and some wrappers fetch the reply list there on success instead. The Le functions
''' return text cut out of that reply at fixed marker lengths, and most of the rest return the code.
''' Ret1, Ret2 and the Retorno fields are module-wide, so each call's results must be read before
''' the next call replaces them.
''' </summary>
Module MdlDataRegis

    ''' <summary>
    ''' A Declare in a module with no access modifier is Public, like the explicitly Public ones
    ''' below.
    ''' </summary>
    Declare Function Gera_AtoCotepe1704 Lib "DLLG2_Gerador.dll" (ByVal ComPortOrFileName As String, ByVal Modelo As String, ByVal RegFileName As String, ByVal DataReducao As String) As Integer
    ' Declaração da função para obter a versão da DLLG2
    Public Declare Function DLLG2_Versao Lib "DLLG2.dll" (ByVal Versao As String, ByVal TamVersao As Integer) As String
    ' Declaração da função que inicia o driver a DLLG2
    Public Declare Function DLLG2_IniciaDriver Lib "DLLG2.dll" (ByVal Porta As String) As Integer
    ' Declaração da função que encerra o driver a DLLG2
    Public Declare Function DLLG2_EncerraDriver Lib "DLLG2.dll" (ByVal CanalSerial As Integer) As Integer
    ' Declaração da função que configura o driver a DLLG2
    Public Declare Function DLLG2_ConfiguraDriver Lib "DLLG2.dll" (ByVal CanalSerial As Integer, ByVal Velocidade As Integer, ByVal Paridade As String) As Integer

    ' Declaração da função para se obter o nome do arquivo de log
    Public Declare Function DLLG2_ObtemNomeLog Lib "DLLG2.dll" (ByVal NomeArquivo As String, ByVal BytesRetorno As Integer) As String
    ' Declaração da função para se obter o timeout de conexão
    Public Declare Function DLLG2_LeTimeout Lib "DLLG2.dll" (ByVal CanalSerial As Integer) As Integer
    ' Declaração da função para obter a lista de parâmetros de comunicação
    Public Declare Function DLLG2_ListaParams Lib "DLLG2.dll" (ByVal CanalSerial As Integer, ByVal NomeParam As String, ByVal TamListaParams As Integer) As String
    ' Declaração da função que executa comando
    Public Declare Function DLLG2_ExecutaComando Lib "DLLG2.dll" (ByVal CanalSerial As Integer, ByVal Comando As String) As Integer
    ' Declaração da função que obtém o código de retorno da DLLG2
    Public Declare Function DLLG2_ObtemCodErro Lib "DLLG2.dll" (ByVal CanalSerial As Integer) As Integer
    ' Declaração da função que obtém o nome do erro
    Public Declare Function DLLG2_ObtemNomeErro Lib "DLLG2.dll" (ByVal CanalSerial As Integer, ByVal NomeErro As String, ByVal TamanhoNomeErro As Integer) As String
    ' Declaração de função que obtém circunstância da última execução da DLLG2
    Public Declare Function DLLG2_ObtemCircunstancia Lib "DLLG2.dll" (ByVal CanalSerial As Integer, ByVal Circunstancia As String, ByVal TamanhoNomeErro As Integer) As String
    ' Declaração da função que obtém de retornos
    Public Declare Function DLLG2_ObtemRetornos Lib "DLLG2.dll" (ByVal CanalSerial As Integer, ByVal Retornos As String, ByVal TamRetornos As Integer) As String
    ' Declaração da função que obtém o retorno de acordo com o indice
    Public Declare Function DLLG2_Retorno Lib "DLLG2.dll" (ByVal CanalSerial As Integer, ByVal Indice As Integer, ByVal NomeRetorno As String, ByVal TamNomeRetorno As Integer, ByVal ValorRetorno As String, ByVal TamValorRetorno As Integer) As Integer
    '! Declaração da função que define o timeout de conexão.
    Public Declare Sub DLLG2_DefineTimeout Lib "DLLG2.dll" (ByVal CanalSerial As Integer, ByVal Timeout As Integer)
    ' Declaração da função que adiciona parâmetros de comando
    Public Declare Sub DLLG2_AdicionaParam Lib "DLLG2.dll" (ByVal CanalSerial As Integer, ByVal NomeParam As String, ByVal ValorParam As String, ByVal TipoParam As Integer)
    ' Declaração da função para se configurar o arquivo de log
    Public Declare Sub DLLG2_SetaArquivoLog Lib "DLLG2.dll" (ByVal NomeArquivo As String)
    '! Declaração da função que limpa os parâmetros de comando já montados.
    Public Declare Sub DLLG2_LimpaParams Lib "DLLG2.dll" (ByVal CanalSerial As Integer)

    Public iRet As Integer
    ''' <summary>
    ''' Declared as Integer, the type every DLLG2 declaration takes for CanalSerial, so a value kept
    ''' here passes to those functions without the narrowing that the Long CanalSerial field and the
    ''' Long wrapper parameters go through.
    ''' </summary>
    Public DLLG2Handle As Integer
    ''' <summary>
    ''' The wrappers in this module keep the error code in Ret2 and its name in Retorno1, so after
    ''' one of them runs, CodErro and NomeErro still hold whatever was last stored in them.
    ''' </summary>
    Public CodErro As Integer
    Public NomeErro As String
    ''' <summary>
    ''' Circunstancia starts as an empty string, while NomeErro and ValorRetorno start as Nothing.
    ''' Len gives 0 for both, but calling a String method such as Trim or Substring on a Nothing
    ''' field raises NullReferenceException.
    ''' </summary>
    Public Circunstancia As String = ""
    Public ValorRetorno As String
    ''' <summary>
    ''' Every wrapper has a parameter with this same name, which hides this field inside the
    ''' wrapper. Commands always go to the channel passed in, not to this field.
    ''' </summary>
    Public CanalSerial As Long
    ''' <summary>
    ''' Retorno1 holds the last error name or reply text, and most wrappers overwrite it. Read it
    ''' right after the call it belongs to and before the next command. Wrappers that skip the error
    ''' lookup leave the earlier value in place.
    ''' </summary>
    Public Retorno1 As String
    ''' <summary>
    ''' Retorno2 is the buffer argument passed to ObtemNomeErro and ObtemRetornos in every wrapper,
    ''' and it starts empty. DataRegis_LeIndicador is the one wrapper that assigns it, storing the
    ''' numeric slice of its reply, so after that call the later wrappers pass that slice text as
    ''' the buffer.
    ''' </summary>
    Public Retorno2 As String = ""
    ''' <summary>
    ''' Written only by DataRegis_LeIndicador, which stores there the slice of its reply that
    ''' follows the text marker; its value is replaced on each successful LeIndicador call and left
    ''' alone by every other wrapper.
    ''' </summary>
    Public Retorno3 As String
    ''' <summary>
    ''' Ret1 keeps ExecutaComando's result and Ret2 the error code read after it. The wrappers
    ''' return Ret2, never Ret1. Both are module-wide and change on every call, so calls from two
    ''' threads at once overwrite each other's values.
    ''' </summary>
    Public Ret1 As Long
    Public Ret2 As Long
    Public Ret3 As Long
    Public indice As String

    ''' <summary>
    ''' These message constants are Public, so other modules can show them. No wrapper in this
    ''' module returns or compares against any of them; the DLL's own error name arrives in Retorno1
    ''' instead.
    ''' </summary>
    Public Const COMANDOEXECUTADO As String = "Arquivo ATO COTEPE 17/04 gerado com sucesso."
    Public Const ERRO_EMITELEITURAX As String = "Erro ao executar comando EmiteLeituraX."
    Public Const ERRO_EMITELEITURAMF As String = "Erro ao executar comando EmiteLeituraMF."
    Public Const ERRO_EMITELEITURAMFD As String = "Erro ao executar comando EmiteLeituraFitaDetalhe."
    Public Const ERRO_CMDINEXISTENTE As String = "Comando Inexistente."
    Public Const ERRO_DADOSIMPRESSAO As String = "Erro ao obter dados de impressão."
    Public Const ERRO_ACESSARARQUIVO As String = "Erro ao acessar o arquivo."
    Public Const ERRO_DATAINVALIDA As String = "Erro ao executar comando.Data inválida."
    Public Const ERRO_NAOEXISTEREDUCAO As String = "Não existe redução executada na data informada."
    Public Const ERRO_MODELOINVALIDO As String = "Modelo não permitido."
    Public Const ERRO_COMANDOINVALIDO As String = "Comando inválido."
    Public Const ERRO_DLLNAOENCONTRADA As String = "Biblioteca não foi encontrada."
    Public Const ERRO_SEMSINALCTS As String = "Sem Sinal de CTS."
    Public Const ERRO_DEFAULT As String = "Erro Desconhecido."

    'Funções utilizadas para identificar os tipos de dados dos parâmetros utilizados nas DLLs
    Const PARAMETRO_INDICADOR As Long = 0
    ''' <summary>
    ''' These codes go to DLLG2_AdicionaParam as TipoParam and set how the DLL reads each string
    ''' value. They are not sequential (MONEY is 6, ULONG is 10), so choose them by name. The Long
    ''' value is narrowed to the Integer parameter at each call.
    ''' </summary>
    Const PARAMETRO_DATA As Long = 2
    ''' <summary>
    ''' Module-level Const declarations with no access modifier are Private, so these type codes,
    ''' the ESTADO values, the texts and the limits below cannot be reached from outside the module.
    ''' Other code passes typed values only through the wrappers.
    ''' </summary>
    Const PARAMETRO_HORA As Long = 3
    Const PARAMETRO_INT As Long = 4
    ''' <summary>
    ''' Used by EscreveInteiro and EscreveIndicador for their numeric values; every other
    ''' integer-like argument in the wrappers is sent as UINT or ULONG instead.
    ''' </summary>
    Const PARAMETRO_LONG As Long = 5
    ''' <summary>
    ''' No constant here holds 1 or 8, so the named codes are 0, 2 to 7, 9 and 10. A new type code
    ''' must use the value the DLL expects, not the next free number.
    ''' </summary>
    Const PARAMETRO_UINT As Long = 9
    ''' <summary>
    ''' Only COO, COOFinal, COOInicial and Senha are sent with this wider unsigned code; all other
    ''' counters and codes use PARAMETRO_UINT.
    ''' </summary>
    Const PARAMETRO_ULONG As Long = 10
    ''' <summary>
    ''' Valor, ValorAcrescimo, ValorPercentual, PercentualAliquota, PrecoUnitario, ValorMonetario
    ''' and Quantidade all go out with this code, so each of those strings is read by the DLL as a
    ''' monetary value.
    ''' </summary>
    Const PARAMETRO_MONEY As Long = 6
    ''' <summary>
    ''' Every key that a Le wrapper sends to pick a stored value (NomeData, NomeHora, NomeInteiro,
    ''' NomeTexto, NomeIndicador, NomeDadoMonetario) uses this code. The matching Escreve wrapper
    ''' sends the value itself with the value's own code, such as DATA, HORA, LONG or MONEY.
    ''' </summary>
    Const PARAMETRO_STRING As Long = 7

    'Estados do ECF.
    Const ESTADO_ECF_PRONTO As Long = 1
    ''' <summary>
    ''' Each state, including ESTADO_ECF_PRONTO above, is a distinct power of two from 1 to 128.
    ''' Several states can therefore share one value and be tested with And.
    ''' </summary>
    Const ESTADO_Venda_DE_Item As Long = 2
    Const ESTADO_TotalIZANDO As Long = 4
    Const ESTADO_Pagamento As Long = 8
    Const ESTADO_COMERCIAL As Long = 16
    Const ESTADO_GERENCIAL As Long = 32
    Const ESTADO_VINCULADO As Long = 64
    ''' <summary>
    ''' Because each state is one bit, all eight together add up to 255, and a test such as (estado
    ''' And ESTADO_Pagamento) &lt;&gt; 0 isolates a single state whatever the other bits hold.
    ''' </summary>
    Const ESTADO_Venda_NFISCAL As Long = 128

    'Texto Livre adicionado para imprimir a mensagem integra nos cheques exemplos
    Const TEXTOLIVRE_01 = "################################################              CUPOM DE CREDITO                            MEMSAGEM DE TEXTO LIVRE                PARA SER ADICIONADO AO MEIO DE Pagamento       ################################################"
    ''' <summary>
    ''' Like TEXTOLIVRE_01, this text holds no line-break characters. Its layout rests only on the
    ''' runs of spaces, # and *, so any change in wording must keep the padding lengths.
    ''' </summary>
    Const TEXTOLIVRE_02 = "################################################              CUPOM DE DEBITO                             MEMSAGEM DE TEXTO LIVRE                PARA SER ADICIONADO AO MEIO DE Pagamento       ################################################"
    ''' <summary>
    ''' This text and TEXTOLIVRE_04 open with a run of spaces instead of # characters, so trimming
    ''' them would shift every later segment of the layout.
    ''' </summary>
    Const TEXTOLIVRE_03 = "                                                ************************************************          MENSAGEM DE TEXTO LIVRE                                                                           T E X T O   L I V R E               ************************************************                                                "

    Const TEXTOLIVRE_04 = "                                                           MENSAGEM PROMOCIONAL                           MENSAGEM DE TEXTO LIVRE                     T E X T O    P R O M O C I O N A L                                                        "


    ''' <summary>
    ''' These limits are Integer constants, and no wrapper here checks a code or count against them,
    ''' so any range check on a payment, tax or department code has to happen before the wrapper is
    ''' called.
    ''' </summary>
    Const NUM_MAX_MEIOS_Pagamento As Integer = 14
    Const NUM_MAX_NAOFISCAIS As Integer = 14
    Const NUM_MAX_TRIBUTOS As Integer = 15
    Const NUM_MAX_ALIQUOTAS As Integer = 15
    Const NUM_MAX_GERENCIAIS As Integer = 19
    Const NUM_MAX_DEPTOS As Integer = 19

    ''' <summary>
    ''' Hex literals without a type character are Integer in VB, so the set high bit makes them
    ''' negative before they widen to Long: &amp;H80000018 becomes -2147483624 rather than
    ''' 2147483672, and &amp;H80000001 becomes -2147483647.
    ''' </summary>
    Const ToolTip As Long = &H80000018
    Const DeskTop As Long = &H80000001

    ''' <summary>
    ''' SIM and NAO hold the same values as MsgBoxResult.Yes (6) and MsgBoxResult.No (7).
    ''' </summary>
    Const SIM As Long = 6
    Const NAO As Long = 7

    'Variáveis utilizádas nas rotinas do PAF
    Public NumPagtoCCD As Long

    ''' <summary>
    ''' Every wrapper below follows the same steps. It clears the channel's parameter list, adds
    ''' only the non-empty arguments, runs the command, and returns the error code read from the
    ''' channel, where a value above zero means an error. CanalSerial is a Long, but the DLL takes
    ''' an Integer, so a value outside the Integer range raises OverflowException at the call.
    ''' </summary>
    Public Function DataRegis_AbreCreditoDebito(ByVal CanalSerial As Long, _
                                                ByVal CodMeioPagamento As String, _
                                                ByVal COO As String, _
                                                ByVal NomeMeioPagamento As String, _
                                                ByVal NumItem As String, _
                                                ByVal NumParcelas As String, _
                                                ByVal Valor As String) As Long

        ' Parameters added for an earlier command stay on the channel until cleared. This must
        ' come before any AdicionaParam, or they would be sent along with this command.
        DLLG2_LimpaParams(CanalSerial)

        ' Len returns 0 for both an empty string and Nothing. Either one leaves the parameter out
        ' entirely rather than sending an empty value.
        If Len(CodMeioPagamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodMeioPagamento", CodMeioPagamento, PARAMETRO_UINT)
        ' COO is the only argument here typed as ULONG; the two codes and the instalment count go
        ' as UINT, so the DLL reads each numeric string with the width its key needs.
        If Len(COO) > 0 Then DLLG2_AdicionaParam(CanalSerial, "COO", COO, PARAMETRO_ULONG)
        If Len(NomeMeioPagamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeMeioPagamento", NomeMeioPagamento, PARAMETRO_STRING)
        If Len(NumItem) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NumItem", NumItem, PARAMETRO_UINT)
        If Len(NumParcelas) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NumParcelas", NumParcelas, PARAMETRO_UINT)
        ' Valor is passed exactly as the caller wrote it. The wrapper applies no formatting and no
        ' decimal-separator conversion before the money code tells the DLL how to read it.
        If Len(Valor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Valor", Valor, PARAMETRO_MONEY)
        ' Ret1 does not decide the result. Success is judged only from DLLG2_ObtemCodErro, which
        ' is read right after.
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "AbreCreditoDebito")
        ' Read straight after ExecutaComando on the same channel, before anything else is sent on
        ' it, because this is the code the wrapper hands back as the outcome of this command.
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        ' Only a positive code fetches the error name into Retorno1. On success Retorno1 keeps
        ' whatever an earlier call left there.
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        ' Ret2 is returned as read, so a negative code also reaches the caller, but with no error
        ' name placed in Retorno1, since the name is fetched only for values above zero.
        DataRegis_AbreCreditoDebito = Ret2
    End Function

    ''' <summary>
    ''' All three consumer fields are typed as strings. Leaving all three empty sends
    ''' AbreCupomFiscal with an empty parameter list, because the list was just cleared.
    ''' </summary>
    Public Function DataRegis_AbreCupomFiscal(ByVal CanalSerial As Long, _
                                              ByVal EnderecoConsumidor As String, _
                                              ByVal IdConsumidor As String, _
                                              ByVal NomeConsumidor As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(EnderecoConsumidor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "EnderecoConsumidor", EnderecoConsumidor, PARAMETRO_STRING)
        If Len(IdConsumidor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "IdConsumidor", IdConsumidor, PARAMETRO_STRING)
        If Len(NomeConsumidor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeConsumidor", NomeConsumidor, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "AbreCupomFiscal")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_AbreCupomFiscal = Ret2
    End Function
    ''' <summary>
    ''' TempoAcionamentoGaveta is the only optional argument and is sent as UINT; when it is empty,
    ''' the command goes out with no parameters at all.
    ''' </summary>
    Public Function DataRegis_AbreGaveta(ByVal CanalSerial As Long, _
                                         ByVal TempoAcionamentoGaveta As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(TempoAcionamentoGaveta) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TempoAcionamentoGaveta", TempoAcionamentoGaveta, PARAMETRO_UINT)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "AbreGaveta")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_AbreGaveta = Ret2
    End Function

    ''' <summary>
    ''' The report can be named by code, by name, or both. The wrapper sends each key whose argument
    ''' is non-empty and does not check which one the caller meant to use.
    ''' </summary>
    Public Function DataRegis_AbreGerencial(ByVal CanalSerial As Long, _
                                            ByVal CodGerencial As String, _
                                            ByVal NomeGerencial As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodGerencial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodGerencial", CodGerencial, PARAMETRO_UINT)
        If Len(NomeGerencial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeGerencial", NomeGerencial, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "AbreGerencial")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_AbreGerencial = Ret2
    End Function

    ''' <summary>
    ''' EntradaHV goes out with the unsigned integer code, so the value is numeric text. On success
    ''' this wrapper also loads the reply list into Retorno1.
    ''' </summary>
    Public Function DataRegis_AcertaHorarioVerao(ByVal CanalSerial As Long, _
                                                 ByVal EntradaHV As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(EntradaHV) > 0 Then DLLG2_AdicionaParam(CanalSerial, "EntradaHV", EntradaHV, PARAMETRO_UINT)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "AcertaHorarioVerao")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        ' On success Retorno1 receives the command's reply list instead of keeping its old value.
        ' The same holds for every wrapper whose check ends with ObtemRetornos.
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_AcertaHorarioVerao = Ret2
    End Function

    ''' <summary>
    ''' ValorAcrescimo and ValorPercentual both use the money code and are independent. The wrapper
    ''' sends whichever is non-empty, or both, and Cancelar is added alongside them when given.
    ''' </summary>
    Public Function DataRegis_AcresceItemFiscal(ByVal CanalSerial As Long, _
                                                ByVal Cancelar As String, _
                                                ByVal NumItem As String, _
                                                ByVal ValorAcrescimo As String, _
                                                ByVal ValorPercentual As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        ' Cancelar uses type code 0, PARAMETRO_INDICADOR, the same code given to the other flag
        ' arguments such as AliquotaICMS, PermiteVinculado, LeituraSimplificada and ImprimeBitmap.
        If Len(Cancelar) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Cancelar", Cancelar, PARAMETRO_INDICADOR)
        If Len(NumItem) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NumItem", NumItem, PARAMETRO_UINT)
        If Len(ValorAcrescimo) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorAcrescimo", ValorAcrescimo, PARAMETRO_MONEY)
        If Len(ValorPercentual) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorPercentual", ValorPercentual, PARAMETRO_MONEY)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "AcresceItemFiscal")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_AcresceItemFiscal = Ret2
    End Function

    ''' <summary>
    ''' Takes the same four arguments under the same keys and type codes as
    ''' DataRegis_AcresceItemFiscal; only the command name and the handling of the result differ.
    ''' </summary>
    Public Function DataRegis_AcresceItemNaoFiscal(ByVal CanalSerial As Long, _
                                                   ByVal Cancelar As String, _
                                                   ByVal NumItem As String, _
                                                   ByVal ValorAcrescimo As String, _
                                                   ByVal ValorPercentual As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(Cancelar) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Cancelar", Cancelar, PARAMETRO_INDICADOR)
        If Len(NumItem) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NumItem", NumItem, PARAMETRO_UINT)
        If Len(ValorAcrescimo) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorAcrescimo", ValorAcrescimo, PARAMETRO_MONEY)
        If Len(ValorPercentual) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorPercentual", ValorPercentual, PARAMETRO_MONEY)
        ' Ret2 is still assigned, so a caller that receives 0 from this function can read Ret2 to
        ' see the code the DLL actually reported.
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "AcresceItemNaoFiscal")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        ' Here the result is assigned only inside this branch. A positive code is returned, and
        ' any other code gives the function's default of 0.
        If Ret2 > 0 Then
            Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
            DataRegis_AcresceItemNaoFiscal = Ret2
        End If
    End Function

    ''' <summary>
    ''' Applies to the whole receipt, so no NumItem is sent. Otherwise it takes the same Cancelar
    ''' flag and the same pair of money values as the item wrappers.
    ''' </summary>
    Public Function DataRegis_AcresceSubtotal(ByVal CanalSerial As Long, _
                                              ByVal Cancelar As String, _
                                              ByVal ValorAcrescimo As String, _
                                              ByVal ValorPercentual As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(Cancelar) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Cancelar", Cancelar, PARAMETRO_INDICADOR)
        If Len(ValorAcrescimo) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorAcrescimo", ValorAcrescimo, PARAMETRO_MONEY)
        If Len(ValorPercentual) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorPercentual", ValorPercentual, PARAMETRO_MONEY)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "AcresceSubtotal")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_AcresceSubtotal = Ret2
    End Function

    ''' <summary>
    ''' Avanco is sent as UINT. An empty string omits the amount entirely rather than sending zero.
    ''' </summary>
    Public Function DataRegis_AvancaPapel(ByVal CanalSerial As Long, _
                                          ByVal Avanco As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(Avanco) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Avanco", Avanco, PARAMETRO_UINT)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "AvancaPapel")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_AvancaPapel = Ret2
    End Function

    ''' <summary>
    ''' Operador is the only optional argument, typed as a string. When it is empty, CancelaCupom
    ''' goes out with an empty parameter list.
    ''' </summary>
    Public Function DataRegis_CancelaCupom(ByVal CanalSerial As Long, _
                                           ByVal Operador As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(Operador) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Operador", Operador, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "CancelaCupom")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_CancelaCupom = Ret2
    End Function

    ''' <summary>
    ''' NumItem picks the item by number as UINT. Quantidade, when given, is sent too, and leaving
    ''' it empty omits the key rather than sending zero.
    ''' </summary>
    Public Function DataRegis_CancelaItemFiscal(ByVal CanalSerial As Long, _
                                                ByVal NumItem As String, _
                                                ByVal Quantidade As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(NumItem) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NumItem", NumItem, PARAMETRO_UINT)
        If Len(Quantidade) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Quantidade", Quantidade, PARAMETRO_MONEY)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "CancelaItemFiscal")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_CancelaItemFiscal = Ret2
    End Function

    ''' <summary>
    ''' Sends only NumItem as UINT. Without it, the command goes out with no item number and the DLL
    ''' decides the outcome.
    ''' </summary>
    Public Function DataRegis_CancelaItemNaoFiscal(ByVal CanalSerial As Long, _
                                                   ByVal NumItem As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(NumItem) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NumItem", NumItem, PARAMETRO_UINT)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "CancelaItemNaoFiscal")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_CancelaItemNaoFiscal = Ret2
    End Function

    ''' <summary>
    ''' Keys are sent as literal text, so editing one of them, such as VPosChanecelamento, changes
    ''' what the DLL receives. The two position values are UINT and the text is a string.
    ''' </summary>
    Public Function DataRegis_ChancelaCheque(ByVal CanalSerial As Long, _
                                             ByVal HPosChancelamento As String, _
                                             ByVal TextoChancela As String, _
                                             ByVal VPosChanecelamento As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(HPosChancelamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosChancelamento", HPosChancelamento, PARAMETRO_UINT)
        If Len(TextoChancela) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TextoChancela", TextoChancela, PARAMETRO_STRING)
        If Len(VPosChanecelamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "VPosChanecelamento", VPosChanecelamento, PARAMETRO_UINT)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ChancelaCheque")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_ChancelaCheque = Ret2
    End Function

    ''' <summary>
    ''' TipoCorte is the only argument and goes out as UINT; an empty string sends CortaPapel with
    ''' no cut type.
    ''' </summary>
    Public Function DataRegis_CortaPapel(ByVal CanalSerial As Long, _
                                         ByVal TipoCorte As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(TipoCorte) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TipoCorte", TipoCorte, PARAMETRO_UINT)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "CortaPapel")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_CortaPapel = Ret2
    End Function

    ''' <summary>
    ''' The three line texts are strings and are sent independently, so a caller may fill only the
    ''' first line. TipoCruzamento is UINT.
    ''' </summary>
    Public Function DataRegis_CruzaCheque(ByVal CanalSerial As Long, _
                                          ByVal LinhaCruzamento1 As String, _
                                          ByVal LinhaCruzamento2 As String, _
                                          ByVal LinhaCruzamento3 As String, _
                                          ByVal TipoCruzamento As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(LinhaCruzamento1) > 0 Then DLLG2_AdicionaParam(CanalSerial, "LinhaCruzamento1", LinhaCruzamento1, PARAMETRO_STRING)
        If Len(LinhaCruzamento2) > 0 Then DLLG2_AdicionaParam(CanalSerial, "LinhaCruzamento2", LinhaCruzamento2, PARAMETRO_STRING)
        If Len(LinhaCruzamento3) > 0 Then DLLG2_AdicionaParam(CanalSerial, "LinhaCruzamento3", LinhaCruzamento3, PARAMETRO_STRING)
        If Len(TipoCruzamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TipoCruzamento", TipoCruzamento, PARAMETRO_UINT)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "CruzaCheque")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_CruzaCheque = Ret2
    End Function

    ''' <summary>
    ''' ObtemRetornos receives 50 as its size argument here, as in the other Define wrappers, while
    ''' the Le readers that slice their replies pass 0.
    ''' </summary>
    Public Function DataRegis_DefineAliquota(ByVal CanalSerial As Long, _
                                             ByVal AliquotaICMS As String, _
                                             ByVal CodAliquotaProgramavel As String, _
                                             ByVal DescricaoAliquota As String, _
                                             ByVal PercentualAliquota As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(AliquotaICMS) > 0 Then DLLG2_AdicionaParam(CanalSerial, "AliquotaICMS", AliquotaICMS, PARAMETRO_INDICADOR)
        If Len(CodAliquotaProgramavel) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodAliquotaProgramavel", CodAliquotaProgramavel, PARAMETRO_UINT)
        If Len(DescricaoAliquota) > 0 Then DLLG2_AdicionaParam(CanalSerial, "DescricaoAliquota", DescricaoAliquota, PARAMETRO_STRING)
        If Len(PercentualAliquota) > 0 Then DLLG2_AdicionaParam(CanalSerial, "PercentualAliquota", PercentualAliquota, PARAMETRO_MONEY)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "DefineAliquota")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_DefineAliquota = Ret2
    End Function

    Public Function DataRegis_DefineDadosCabecalho(ByVal CanalSerial As Long, _
                                                   ByVal AlturaLogotipo As String, _
                                                   ByVal ecf As String, _
                                                   ByVal LarguraLogotipo As String, _
                                                   ByVal Logotipo As String, _
                                                   ByVal loja As String, _
                                                   ByVal TextoCabecalho As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(AlturaLogotipo) > 0 Then DLLG2_AdicionaParam(CanalSerial, "AlturaLogotipo", AlturaLogotipo, PARAMETRO_UINT)
        ' The key is ECF and, below, Loja, whatever the case of the argument names.
        If Len(ecf) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ECF", ecf, PARAMETRO_UINT)
        If Len(LarguraLogotipo) > 0 Then DLLG2_AdicionaParam(CanalSerial, "LarguraLogotipo", LarguraLogotipo, PARAMETRO_UINT)
        ' Logotipo is sent as a string, while its height and width, like ECF and Loja, go out as
        ' UINT.
        If Len(Logotipo) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Logotipo", Logotipo, PARAMETRO_STRING)
        If Len(loja) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Loja", loja, PARAMETRO_UINT)
        If Len(TextoCabecalho) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TextoCabecalho", TextoCabecalho, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "DefineDadosCabecalho")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_DefineDadosCabecalho = Ret2
    End Function

    ''' <summary>
    ''' The code goes as UINT and both texts as strings. On success the reply list replaces
    ''' Retorno1, so a caller can read it right after the call.
    ''' </summary>
    Public Function DataRegis_DefineDepartamento(ByVal CanalSerial As Long, _
                                                 ByVal CodDepartamento As String, _
                                                 ByVal DescricaoDepartamento As String, _
                                                 ByVal NomeDepartamento As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodDepartamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodDepartamento", CodDepartamento, PARAMETRO_UINT)
        If Len(DescricaoDepartamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "DescricaoDepartamento", DescricaoDepartamento, PARAMETRO_STRING)
        If Len(NomeDepartamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeDepartamento", NomeDepartamento, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "DefineDepartamento")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_DefineDepartamento = Ret2
    End Function

    ''' <summary>
    ''' Mirrors DataRegis_DefineDepartamento: a UINT code and two string texts, with the reply list
    ''' loaded into Retorno1 on success.
    ''' </summary>
    Public Function DataRegis_DefineGerencial(ByVal CanalSerial As Long, _
                                              ByVal CodGerencial As String, _
                                              ByVal DescricaoGerencial As String, _
                                              ByVal NomeGerencial As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodGerencial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodGerencial", CodGerencial, PARAMETRO_UINT)
        If Len(DescricaoGerencial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "DescricaoGerencial", DescricaoGerencial, PARAMETRO_STRING)
        If Len(NomeGerencial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeGerencial", NomeGerencial, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "DefineGerencial")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_DefineGerencial = Ret2
    End Function

    ''' <summary>
    ''' PermiteVinculado is a flag sent with code 0. The code key is CodMeioPagamentoProgram, which
    ''' differs from the CodMeioPagamento key used by PagaCupom and AbreCreditoDebito.
    ''' </summary>
    Public Function DataRegis_DefineMeioPagamento(ByVal CanalSerial As Long, _
                                                  ByVal CodMeioPagamentoProgram As String, _
                                                  ByVal DescricaoMeioPagamento As String, _
                                                  ByVal NomeMeioPagamento As String, _
                                                  ByVal PermiteVinculado As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodMeioPagamentoProgram) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodMeioPagamentoProgram", CodMeioPagamentoProgram, PARAMETRO_UINT)
        If Len(DescricaoMeioPagamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "DescricaoMeioPagamento", DescricaoMeioPagamento, PARAMETRO_STRING)
        If Len(NomeMeioPagamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeMeioPagamento", NomeMeioPagamento, PARAMETRO_STRING)
        If Len(PermiteVinculado) > 0 Then DLLG2_AdicionaParam(CanalSerial, "PermiteVinculado", PermiteVinculado, PARAMETRO_INDICADOR)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "DefineMeioPagamento")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_DefineMeioPagamento = Ret2
    End Function

    ''' <summary>
    ''' TipoNaoFiscal is sent as a flag with code 0, not as a number, so the DLL reads it as an
    ''' indicator value.
    ''' </summary>
    Public Function DataRegis_DefineNaoFiscal(ByVal CanalSerial As Long, _
                                              ByVal CodNaoFiscal As String, _
                                              ByVal DescricaoNaoFiscal As String, _
                                              ByVal NomeNaoFiscal As String, _
                                              ByVal TipoNaoFiscal As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodNaoFiscal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodNaoFiscal", CodNaoFiscal, PARAMETRO_UINT)
        If Len(DescricaoNaoFiscal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "DescricaoNaoFiscal", DescricaoNaoFiscal, PARAMETRO_STRING)
        If Len(NomeNaoFiscal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeNaoFiscal", NomeNaoFiscal, PARAMETRO_STRING)
        If Len(TipoNaoFiscal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TipoNaoFiscal", TipoNaoFiscal, PARAMETRO_INDICADOR)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "DefineNaoFiscal")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_DefineNaoFiscal = Ret2
    End Function

    ''' <summary>
    ''' CNPJ and both registration numbers go as strings, so leading zeros and any punctuation reach
    ''' the DLL exactly as typed.
    ''' </summary>
    Public Function DataRegis_DefineProprietario(ByVal CanalSerial As Long, _
                                                 ByVal CNPJ As String, _
                                                 ByVal InscricaoEstadual As String, _
                                                 ByVal InscricaoMunicipal As String, _
                                                 ByVal Senha As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CNPJ) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CNPJ", CNPJ, PARAMETRO_STRING)
        If Len(InscricaoEstadual) > 0 Then DLLG2_AdicionaParam(CanalSerial, "InscricaoEstadual", InscricaoEstadual, PARAMETRO_STRING)
        If Len(InscricaoMunicipal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "InscricaoMunicipal", InscricaoMunicipal, PARAMETRO_STRING)
        ' Senha is added with the unsigned long type code, not as a string.
        If Len(Senha) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Senha", Senha, PARAMETRO_ULONG)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "DefineProprietario")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_DefineProprietario = Ret2
    End Function

    ''' <summary>
    ''' The item can be named by CodNaoFiscal, by NomeNaoFiscal, or both. Valor carries the money
    ''' code.
    ''' </summary>
    Public Function DataRegis_EmiteItemNaoFiscal(ByVal CanalSerial As Long, _
                                                 ByVal CodNaoFiscal As String, _
                                                 ByVal NomeNaoFiscal As String, _
                                                 ByVal Valor As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodNaoFiscal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodNaoFiscal", CodNaoFiscal, PARAMETRO_UINT)
        If Len(NomeNaoFiscal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeNaoFiscal", NomeNaoFiscal, PARAMETRO_STRING)
        If Len(Valor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Valor", Valor, PARAMETRO_MONEY)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EmiteItemNaoFiscal")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EmiteItemNaoFiscal = Ret2
    End Function

    ''' <summary>
    ''' The arguments come final-before-initial, so a caller that passes initial then final values
    ''' by position swaps the range. COO bounds use ULONG and date bounds use the date code, and
    ''' either pair may be sent, or both.
    ''' </summary>
    Public Function DataRegis_EmiteLeituraFitaDetalhe(ByVal CanalSerial As Long, _
                                                      ByVal COOFinal As String, _
                                                      ByVal COOInicial As String, _
                                                      ByVal DataFinal As String, _
                                                      ByVal DataInicial As String, _
                                                      ByVal destino As String, _
                                                      ByVal Proprietario As String, _
                                                      ByVal TipoDocumento As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(COOFinal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "COOFinal", COOFinal, PARAMETRO_ULONG)
        If Len(COOInicial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "COOInicial", COOInicial, PARAMETRO_ULONG)
        If Len(DataFinal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "DataFinal", DataFinal, PARAMETRO_DATA)
        If Len(DataInicial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "DataInicial", DataInicial, PARAMETRO_DATA)
        If Len(destino) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Destino", destino, PARAMETRO_STRING)
        ' Proprietario is sent as UINT, while Destino and TipoDocumento are strings.
        If Len(Proprietario) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Proprietario", Proprietario, PARAMETRO_UINT)
        If Len(TipoDocumento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TipoDocumento", TipoDocumento, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EmiteLeituraFitaDetalhe")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_EmiteLeituraFitaDetalhe = Ret2
    End Function

    ''' <summary>
    ''' As in DataRegis_EmiteLeituraFitaDetalhe, each final bound comes before its initial one. Here
    ''' the numeric range is by reduction number (UINT) instead of COO.
    ''' </summary>
    Public Function DataRegis_EmiteLeituraMF(ByVal CanalSerial As Long, _
                                             ByVal DataFinal As String, _
                                             ByVal DataInicial As String, _
                                             ByVal destino As String, _
                                             ByVal LeituraSimplificada As String, _
                                             ByVal Operador As String, _
                                             ByVal ReducaoFinal As String, _
                                             ByVal ReducaoInicial As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(DataFinal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "DataFinal", DataFinal, PARAMETRO_DATA)
        If Len(DataInicial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "DataInicial", DataInicial, PARAMETRO_DATA)
        If Len(destino) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Destino", destino, PARAMETRO_STRING)
        ' LeituraSimplificada is a flag with code 0, so the caller passes indicator text rather
        ' than a count.
        If Len(LeituraSimplificada) > 0 Then DLLG2_AdicionaParam(CanalSerial, "LeituraSimplificada", LeituraSimplificada, PARAMETRO_INDICADOR)
        If Len(Operador) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Operador", Operador, PARAMETRO_STRING)
        If Len(ReducaoFinal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ReducaoFinal", ReducaoFinal, PARAMETRO_UINT)
        If Len(ReducaoInicial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ReducaoInicial", ReducaoInicial, PARAMETRO_UINT)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EmiteLeituraMF")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_EmiteLeituraMF = Ret2
    End Function

    ''' <summary>
    ''' This wrapper takes the channel as Integer, while the others take Long.
    ''' </summary>
    Public Function DataRegis_EmiteLeituraX(ByVal CanalSerial As Integer, _
                                            ByVal destino As String, _
                                            ByVal ImprimeBitmap As String, _
                                            ByVal Operador As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(destino) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Destino", destino, PARAMETRO_STRING)
        If Len(ImprimeBitmap) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ImprimeBitmap", ImprimeBitmap, PARAMETRO_INDICADOR)
        If Len(Operador) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Operador", Operador, PARAMETRO_STRING)
        ' CanalSerial is already Integer here, so none of these calls narrows it and no
        ' OverflowException can arise from the channel value.
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EmiteLeituraX")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EmiteLeituraX = Ret2
    End Function

    ''' <summary>
    ''' Hora goes out with the time code and Operador as a string. Either may be left empty, which
    ''' omits that key.
    ''' </summary>
    Public Function DataRegis_EmiteReducaoZ(ByVal CanalSerial As Long, _
                                            ByVal Hora As String, _
                                            ByVal Operador As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(Hora) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Hora", Hora, PARAMETRO_HORA)
        If Len(Operador) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Operador", Operador, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EmiteReducaoZ")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EmiteReducaoZ = Ret2
    End Function

    ''' <summary>
    ''' Only the channel is needed. The reply list is not fetched, so Retorno1 changes only when the
    ''' code is positive.
    ''' </summary>
    Public Function DataRegis_EmiteViaCreditoDebito(ByVal CanalSerial As Long) As Long

        ' The list is cleared even though nothing is added, so the command never goes out with
        ' parameters left from an earlier call.
        DLLG2_LimpaParams(CanalSerial)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EmiteViaCreditoDebito")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EmiteViaCreditoDebito = Ret2
    End Function

    ''' <summary>
    ''' TextoPromocional is free text sent as a string. Leaving both arguments empty closes the
    ''' document with no parameters.
    ''' </summary>
    Public Function DataRegis_EncerraDocumento(ByVal CanalSerial As Long, _
                                               ByVal Operador As String, _
                                               ByVal TextoPromocional As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(Operador) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Operador", Operador, PARAMETRO_STRING)
        If Len(TextoPromocional) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TextoPromocional", TextoPromocional, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EncerraDocumento")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EncerraDocumento = Ret2
    End Function
    ''' <summary>
    ''' Writes a named date with the date code; DataRegis_LeData reads one back by the same NomeData
    ''' key.
    ''' </summary>
    Public Function DataRegis_EscreveData(ByVal CanalSerial As Long, _
                                          ByVal NomeData As String, _
                                          ByVal ValorData As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(NomeData) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeData", NomeData, PARAMETRO_STRING)
        If Len(ValorData) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorData", ValorData, PARAMETRO_DATA)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EscreveData")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EscreveData = Ret2
    End Function
    ''' <summary>
    ''' Pairs with DataRegis_LeHora: the name goes as a string and the value with the time code.
    ''' </summary>
    Public Function DataRegis_EscreveHora(ByVal CanalSerial As Long, _
                                          ByVal NomeHora As String, _
                                          ByVal ValorHora As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(NomeHora) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeHora", NomeHora, PARAMETRO_STRING)
        If Len(ValorHora) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorHora", ValorHora, PARAMETRO_HORA)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EscreveHora")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EscreveHora = Ret2
    End Function
    ''' <summary>
    ''' Both a numeric value (LONG) and a text value may be sent in one call; DataRegis_LeIndicador
    ''' later cuts both out of a single reply.
    ''' </summary>
    Public Function DataRegis_EscreveIndicador(ByVal CanalSerial As Long, _
                                               ByVal NomeIndicador As String, _
                                               ByVal ValorNumericoIndicador As String, _
                                               ByVal ValorTextoIndicador As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(NomeIndicador) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeIndicador", NomeIndicador, PARAMETRO_STRING)
        If Len(ValorNumericoIndicador) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorNumericoIndicador", ValorNumericoIndicador, PARAMETRO_LONG)
        If Len(ValorTextoIndicador) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorTextoIndicador", ValorTextoIndicador, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EscreveIndicador")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EscreveIndicador = Ret2
    End Function
    ''' <summary>
    ''' ValorInteiro goes with the signed LONG code, so negative numbers are allowed.
    ''' DataRegis_LeInteiro reads the value back as text.
    ''' </summary>
    Public Function DataRegis_EscreveInteiro(ByVal CanalSerial As Long, _
                                             ByVal NomeInteiro As String, _
                                             ByVal ValorInteiro As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(NomeInteiro) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeInteiro", NomeInteiro, PARAMETRO_STRING)
        If Len(ValorInteiro) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorInteiro", ValorInteiro, PARAMETRO_LONG)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EscreveInteiro")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EscreveInteiro = Ret2
    End Function

    ''' <summary>
    ''' The value uses the money code; DataRegis_LeMoeda returns it as text after the ValorMoeda=
    ''' prefix.
    ''' </summary>
    Public Function DataRegis_EscreveMoeda(ByVal CanalSerial As Long, _
                                           ByVal NomeDadoMonetario As String, _
                                           ByVal ValorMonetario As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(NomeDadoMonetario) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeDadoMonetario", NomeDadoMonetario, PARAMETRO_STRING)
        If Len(ValorMonetario) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorMonetario", ValorMonetario, PARAMETRO_MONEY)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EscreveMoeda")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EscreveMoeda = Ret2
    End Function

    ''' <summary>
    ''' Identifies the document to reverse only by COO, sent as ULONG.
    ''' </summary>
    Public Function DataRegis_EstornaCreditoDebito(ByVal CanalSerial As Long, _
                                                   ByVal COO As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(COO) > 0 Then DLLG2_AdicionaParam(CanalSerial, "COO", COO, PARAMETRO_ULONG)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EstornaCreditoDebito")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EstornaCreditoDebito = Ret2
    End Function

    ''' <summary>
    ''' Origin and destination payments can each be given by code, by name, or both. Each key goes
    ''' out independently, with Valor in the money code.
    ''' </summary>
    Public Function DataRegis_EstornaMeioPagamento(ByVal CanalSerial As Long, _
                                                   ByVal CodMeioPagamentoDestino As String, _
                                                   ByVal CodMeioPagamentoOrigem As String, _
                                                   ByVal NomeMeioPagamentoDest As String, _
                                                   ByVal NomeMeioPagamentoOrig As String, _
                                                   ByVal Operador As String, _
                                                   ByVal Valor As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodMeioPagamentoDestino) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodMeioPagamentoDestino", CodMeioPagamentoDestino, PARAMETRO_UINT)
        If Len(CodMeioPagamentoOrigem) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodMeioPagamentoOrigem", CodMeioPagamentoOrigem, PARAMETRO_UINT)
        If Len(NomeMeioPagamentoDest) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeMeioPagamentoDest", NomeMeioPagamentoDest, PARAMETRO_STRING)
        If Len(NomeMeioPagamentoOrig) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeMeioPagamentoOrig", NomeMeioPagamentoOrig, PARAMETRO_STRING)
        If Len(Operador) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Operador", Operador, PARAMETRO_STRING)
        If Len(Valor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Valor", Valor, PARAMETRO_MONEY)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EstornaMeioPagamento")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EstornaMeioPagamento = Ret2
    End Function
    ''' <summary>
    ''' Both name and value are strings. DataRegis_LeTexto reads the value back by NomeTexto.
    ''' </summary>
    Public Function DataRegis_EscreveTexto(ByVal CanalSerial As Long, _
                                           ByVal NomeTexto As String, _
                                           ByVal ValorTexto As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(NomeTexto) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeTexto", NomeTexto, PARAMETRO_STRING)
        If Len(ValorTexto) > 0 Then DLLG2_AdicionaParam(CanalSerial, "ValorTexto", ValorTexto, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "EscreveTexto")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_EscreveTexto = Ret2
    End Function
    ''' <summary>
    ''' Takes the same keys and type codes as DataRegis_DefineAliquota, minus DescricaoAliquota.
    ''' </summary>
    Public Function DataRegis_ExcluiAliquota(ByVal CanalSerial As Long, _
                                             ByVal AliquotaICMS As String, _
                                             ByVal CodAliquotaProgramavel As String, _
                                             ByVal PercentualAliquota As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(AliquotaICMS) > 0 Then DLLG2_AdicionaParam(CanalSerial, "AliquotaICMS", AliquotaICMS, PARAMETRO_INDICADOR)
        If Len(CodAliquotaProgramavel) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodAliquotaProgramavel", CodAliquotaProgramavel, PARAMETRO_UINT)
        If Len(PercentualAliquota) > 0 Then DLLG2_AdicionaParam(CanalSerial, "PercentualAliquota", PercentualAliquota, PARAMETRO_MONEY)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ExcluiAliquota")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        ' No error name is fetched here, so Retorno1 is not refreshed. The same holds for the
        ' other Exclui wrappers and for ExpulsaDocumento, ImprimeAutenticacao, ImprimeCheque,
        ' ImprimeDadosDepartamento and ProgramaRelogio.
        DataRegis_ExcluiAliquota = Ret2
    End Function

    ''' <summary>
    ''' The department is chosen by code, by name, or both. The code alone is returned, with no
    ''' reply list fetched.
    ''' </summary>
    Public Function DataRegis_ExcluiDepartamento(ByVal CanalSerial As Long, _
                                                 ByVal CodDepartamento As String, _
                                                 ByVal NomeDepartamento As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodDepartamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodDepartamento", CodDepartamento, PARAMETRO_UINT)
        If Len(NomeDepartamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeDepartamento", NomeDepartamento, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ExcluiDepartamento")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        DataRegis_ExcluiDepartamento = Ret2
    End Function

    Public Function DataRegis_ExcluiGerencial(ByVal CanalSerial As Long, _
                                              ByVal CodGerencial As String, _
                                              ByVal NomeGerencial As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodGerencial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodGerencial", CodGerencial, PARAMETRO_UINT)
        If Len(NomeGerencial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeGerencial", NomeGerencial, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ExcluiGerencial")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        DataRegis_ExcluiGerencial = Ret2
    End Function

    Public Function DataRegis_ExcluiMeioPagamento(ByVal CanalSerial As Long, _
                                                  ByVal CodMeioPagamentoProgram As String, _
                                                  ByVal NomeMeioPagamento As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodMeioPagamentoProgram) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodMeioPagamentoProgram", CodMeioPagamentoProgram, PARAMETRO_UINT)
        If Len(NomeMeioPagamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeMeioPagamento", NomeMeioPagamento, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ExcluiMeioPagamento")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        DataRegis_ExcluiMeioPagamento = Ret2
    End Function


    Public Function DataRegis_ExcluiNaoFiscal(ByVal CanalSerial As Long, _
                                              ByVal CodNaoFiscal As String, _
                                              ByVal NomeNaoFiscal As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodNaoFiscal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodNaoFiscal", CodNaoFiscal, PARAMETRO_UINT)
        If Len(NomeNaoFiscal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeNaoFiscal", NomeNaoFiscal, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ExcluiNaoFiscal")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        DataRegis_ExcluiNaoFiscal = Ret2
    End Function

    ''' <summary>
    ''' Sends no parameters; the result is only the code read from the channel.
    ''' </summary>
    Public Function DataRegis_ExpulsaDocumento(ByVal CanalSerial As Long) As Long

        DLLG2_LimpaParams(CanalSerial)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ExpulsaDocumento")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        DataRegis_ExpulsaDocumento = Ret2
    End Function

    ''' <summary>
    ''' Sends the same three keys as DataRegis_AbreCupomFiscal, but unlike it loads the reply list
    ''' into Retorno1 on success.
    ''' </summary>
    Public Function DataRegis_IdentificaConsumidor(ByVal CanalSerial As Long, _
                                                   ByVal EnderecoConsumidor As String, _
                                                   ByVal IdConsumidor As String, _
                                                   ByVal NomeConsumidor As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(EnderecoConsumidor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "EnderecoConsumidor", EnderecoConsumidor, PARAMETRO_STRING)
        If Len(IdConsumidor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "IdConsumidor", IdConsumidor, PARAMETRO_STRING)
        If Len(NomeConsumidor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeConsumidor", NomeConsumidor, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "IdentificaConsumidor")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_IdentificaConsumidor = Ret2
    End Function

    ''' <summary>
    ''' The two timing and direction values are UINT and the two texts are strings. The code alone
    ''' is returned.
    ''' </summary>
    Public Function DataRegis_ImprimeAutenticacao(ByVal CanalSerial As Long, _
                                                  ByVal CaracterAutenticacao As String, _
                                                  ByVal SentidoInsercao As String, _
                                                  ByVal TempoEspera As String, _
                                                  ByVal TextoAutenticacao As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CaracterAutenticacao) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CaracterAutenticacao", CaracterAutenticacao, PARAMETRO_STRING)
        If Len(SentidoInsercao) > 0 Then DLLG2_AdicionaParam(CanalSerial, "SentidoInsercao", SentidoInsercao, PARAMETRO_UINT)
        If Len(TempoEspera) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TempoEspera", TempoEspera, PARAMETRO_UINT)
        If Len(TextoAutenticacao) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TextoAutenticacao", TextoAutenticacao, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ImprimeAutenticacao")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        DataRegis_ImprimeAutenticacao = Ret2
    End Function

    ''' <summary>
    ''' Twenty-seven optional arguments follow the channel. They are passed by position, so
    ''' inserting or reordering one shifts every later argument in every caller.
    ''' </summary>
    Public Function DataRegis_ImprimeCheque(ByVal CanalSerial As Long, _
                                            ByVal CIDADE As String, _
                                            ByVal Data As String, _
                                            ByVal Favorecido As String, _
                                            ByVal HPosAno As String, _
                                            ByVal HPosCidade As String, _
                                            ByVal HPosDia As String, _
                                            ByVal HPosExtensoLinha1 As String, _
                                            ByVal HPosExtensoLinha2 As String, _
                                            ByVal HPosFavorecido As String, _
                                            ByVal HPosMes As String, _
                                            ByVal HPosMsgLinha1 As String, _
                                            ByVal HPosMsgLinha2 As String, _
                                            ByVal HPosMsgLinha3 As String, _
                                            ByVal HposValor As String, _
                                            ByVal MemsagemDocLinha1 As String, _
                                            ByVal MemsagemDocLinha2 As String, _
                                            ByVal MemsagemDocLinha3 As String, _
                                            ByVal TempoEspera As String, _
                                            ByVal Valor As String, _
                                            ByVal VPosCidade As String, _
                                            ByVal VPosExtenso1 As String, _
                                            ByVal VPosExtenso2 As String, _
                                            ByVal VPosFavorecido As String, _
                                            ByVal VPosMsgLinha1 As String, _
                                            ByVal VPosMsgLinha2 As String, _
                                            ByVal VPosMsgLinha3 As String, _
                                            ByVal VPosValor As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        ' The keys sent are the quoted names, not the argument names, so CIDADE goes out as
        ' Cidade. Each position argument is sent only when it is non-empty.
        If Len(CIDADE) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Cidade", CIDADE, PARAMETRO_STRING)
        If Len(Data) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Data", Data, PARAMETRO_DATA)
        If Len(Favorecido) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Favorecido", Favorecido, PARAMETRO_STRING)
        If Len(HPosAno) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosAno", HPosAno, PARAMETRO_UINT)
        If Len(HPosCidade) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosCidade", HPosCidade, PARAMETRO_UINT)
        If Len(HPosDia) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosDia", HPosDia, PARAMETRO_UINT)
        If Len(HPosExtensoLinha1) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosExtensoLinha1", HPosExtensoLinha1, PARAMETRO_UINT)
        If Len(HPosExtensoLinha2) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosExtensoLinha2", HPosExtensoLinha2, PARAMETRO_UINT)
        If Len(HPosFavorecido) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosFavorecido", HPosFavorecido, PARAMETRO_UINT)
        If Len(HPosMes) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosMes", HPosMes, PARAMETRO_UINT)
        If Len(HPosMsgLinha1) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosMsgLinha1", HPosMsgLinha1, PARAMETRO_UINT)
        If Len(HPosMsgLinha2) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosMsgLinha2", HPosMsgLinha2, PARAMETRO_UINT)
        If Len(HPosMsgLinha3) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HPosMsgLinha3", HPosMsgLinha3, PARAMETRO_UINT)
        If Len(HposValor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "HposValor", HposValor, PARAMETRO_UINT)
        If Len(MemsagemDocLinha1) > 0 Then DLLG2_AdicionaParam(CanalSerial, "MemsagemDocLinha1", MemsagemDocLinha1, PARAMETRO_STRING)
        If Len(MemsagemDocLinha2) > 0 Then DLLG2_AdicionaParam(CanalSerial, "MemsagemDocLinha2", MemsagemDocLinha2, PARAMETRO_STRING)
        If Len(MemsagemDocLinha3) > 0 Then DLLG2_AdicionaParam(CanalSerial, "MemsagemDocLinha3", MemsagemDocLinha3, PARAMETRO_STRING)
        If Len(TempoEspera) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TempoEspera", TempoEspera, PARAMETRO_UINT)
        If Len(Valor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Valor", Valor, PARAMETRO_MONEY)
        If Len(VPosCidade) > 0 Then DLLG2_AdicionaParam(CanalSerial, "VPoscidade", VPosCidade, PARAMETRO_UINT)
        If Len(VPosExtenso1) > 0 Then DLLG2_AdicionaParam(CanalSerial, "VPosExtenso1", VPosExtenso1, PARAMETRO_UINT)
        If Len(VPosExtenso2) > 0 Then DLLG2_AdicionaParam(CanalSerial, "VPosExtenso2", VPosExtenso2, PARAMETRO_UINT)
        If Len(VPosFavorecido) > 0 Then DLLG2_AdicionaParam(CanalSerial, "VPosFavorecido", VPosFavorecido, PARAMETRO_UINT)
        If Len(VPosMsgLinha1) > 0 Then DLLG2_AdicionaParam(CanalSerial, "VPosMsgLinha1", VPosMsgLinha1, PARAMETRO_UINT)
        If Len(VPosMsgLinha2) > 0 Then DLLG2_AdicionaParam(CanalSerial, "VPosMsgLinha2", VPosMsgLinha2, PARAMETRO_UINT)
        If Len(VPosMsgLinha3) > 0 Then DLLG2_AdicionaParam(CanalSerial, "VPosMsgLinha3", VPosMsgLinha3, PARAMETRO_UINT)
        If Len(VPosValor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "VPosValor", VPosValor, PARAMETRO_UINT)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ImprimeCheque")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        DataRegis_ImprimeCheque = Ret2
    End Function

    ''' <summary>
    ''' Takes no parameters; Retorno1 is updated only on a positive code.
    ''' </summary>
    Public Function DataRegis_ImprimeCupomAdicional(ByVal CanalSerial As Long) As Long

        DLLG2_LimpaParams(CanalSerial)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ImprimeCupomAdicional")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_ImprimeCupomAdicional = Ret2
    End Function

    ''' <summary>
    ''' Sends no parameters and returns only the code, leaving Retorno1 untouched either way.
    ''' </summary>
    Public Function DataRegis_ImprimeDadosDepartamento(ByVal CanalSerial As Long) As Long

        DLLG2_LimpaParams(CanalSerial)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ImprimeDadosDepartamento")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        DataRegis_ImprimeDadosDepartamento = Ret2
    End Function

    ''' <summary>
    ''' The text goes as one string under TextoLivre, with no splitting or padding done here, so any
    ''' layout must already be built into it.
    ''' </summary>
    Public Function DataRegis_ImprimeTexto(ByVal CanalSerial As Long, _
                                           ByVal TextoLivre As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(TextoLivre) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TextoLivre", TextoLivre, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ImprimeTexto")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_ImprimeTexto = Ret2
    End Function


    ''' <summary>
    ''' Returns one of three things: the date text, the error name when the code is positive, or the
    ''' fixed text 01/01/01 when the reply lacks the ValorData marker. Callers must check Ret2 to
    ''' tell an error name from a date.
    ''' </summary>
    Public Function DataRegis_LeData(ByVal CanalSerial As Long, ByVal NomeData As String) As String
        Dim IndComeco As Integer
        Dim Tamanho As Integer
        Dim Cont As Integer
        ' Unlike the command wrappers, each Le reader adds its key with no length check, so an
        ' empty or Nothing name is still sent as a value.
        DLLG2_LimpaParams(CanalSerial)
        DLLG2_AdicionaParam(CanalSerial, "NomeData", NomeData, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeData")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then
            Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        Else
            ' On a non-positive code the reply list is fetched instead, with 0 as its size
            ' argument, and the date is then cut out of that text.
            Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 0)
            ' IndComeco is 12, the length of the marker. The slice takes Tamanho - 12 characters
            ' starting at position 12; for example, a 22-character reply yields 10 characters.
            IndComeco = Len("ValorData= #")
            Tamanho = Len(Retorno1)
            Cont = InStr(Retorno1, "ValorData= #")
            ' When the marker is found, the reply has at least 12 characters, so the slice length
            ' below is never negative.
            If Cont = 0 Then
                ' On this path Ret2 is not positive, so the placeholder looks like a successful
                ' reading to any caller that checks only Ret2.
                Retorno1 = "01/01/01"
            Else
                Retorno1 = Mid(Retorno1, IndComeco, Tamanho - IndComeco)
            End If
        End If
        DataRegis_LeData = Retorno1
    End Function

    ''' <summary>
    ''' Returns the time text, the error name when the code is positive, or the fixed text 12:12:12
    ''' when the reply lacks the ValorHora marker. Check Ret2 before using the result.
    ''' </summary>
    Public Function DataRegis_LeHora(ByVal CanalSerial As Long, ByVal NomeHora As String) As String
        Dim IndComeco As Integer
        Dim Tamanho As Integer
        Dim Cont As Integer
        ' Follows the same steps as DataRegis_LeData with the NomeHora key and the LeHora command.
        DLLG2_LimpaParams(CanalSerial)
        DLLG2_AdicionaParam(CanalSerial, "NomeHora", NomeHora, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeHora")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then
            Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        Else
            Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 0)
            ' IndComeco is 12, the length of the marker. As in DataRegis_LeData, the slice takes
            ' Tamanho - 12 characters from position 12.
            IndComeco = Len("ValorHora= #")
            Tamanho = Len(Retorno1)
            Cont = InStr(Retorno1, "ValorHora= #")
            If Cont = 0 Then
                ' As in DataRegis_LeData, the code is not positive here, so this fixed time passes
                ' a Ret2 check as if it had been read.
                Retorno1 = "12:12:12"
            Else
                Retorno1 = Mid(Retorno1, IndComeco, Tamanho - IndComeco)
            End If
        End If
        DataRegis_LeHora = Retorno1
    End Function

    ''' <summary>
    ''' The value comes back as text, not as a number, and it is the error name when Ret2 is
    ''' positive.
    ''' </summary>
    Public Function DataRegis_LeInteiro(ByVal CanalSerial As Long, ByVal NomeInteiro As String) As String
        Dim IndComeco As Integer
        Dim Tamanho As Integer
        DLLG2_LimpaParams(CanalSerial)
        ' There is no marker check here: whatever the reply holds from position 14 onward is
        ' returned, even if it does not begin with ValorInteiro=.
        DLLG2_AdicionaParam(CanalSerial, "NomeInteiro", NomeInteiro, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeInteiro")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then
            Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        Else
            Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 0)
            ' IndComeco is 14 and Tamanho is Len + 1, so the slice runs from position 14 to the
            ' end. A 13-character reply gives an empty string, and a shorter one gives a negative
            ' length, which makes Mid raise ArgumentException.
            IndComeco = Len("ValorInteiro= ")
            Tamanho = Len(Retorno1) + 1
            Retorno1 = Mid(Retorno1, IndComeco, Tamanho - IndComeco)
        End If
        ' The result is text in every case, so a caller needing a number must convert it and must
        ' first rule out an error name, which would fail to convert.
        DataRegis_LeInteiro = Retorno1
    End Function

    Public Function DataRegis_LeTexto(ByVal CanalSerial As Long, ByVal NomeTexto As String) As String
        Dim IndComeco As Integer
        Dim Tamanho As Integer
        ' As in DataRegis_LeInteiro, no marker check is made, so a reply of another shape is
        ' sliced all the same.
        DLLG2_LimpaParams(CanalSerial)
        DLLG2_AdicionaParam(CanalSerial, "NomeTexto", NomeTexto, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeTexto")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then
            Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        Else
            Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 0)
            ' IndComeco is 13 and the length is Len - 13, so characters 13 to Len - 1 are kept and
            ' the last character is dropped; for example, a 20-character reply yields 7
            ' characters. A reply shorter than 13 characters gives a negative length, and Mid
            ' raises ArgumentException.
            IndComeco = Len("ValorTexto= ") + 1
            Tamanho = Len(Retorno1) - IndComeco
            Retorno1 = Mid(Retorno1, IndComeco, Tamanho)
        End If
        DataRegis_LeTexto = Retorno1
    End Function

    ''' <summary>
    ''' Returns the error name when the code is positive, otherwise TRUE or FALSE from the numeric
    ''' value. As a side effect, the module fields Retorno2 and Retorno3 are overwritten with slices
    ''' of the reply.
    ''' </summary>
    Public Function DataRegis_LeIndicador(ByVal CanalSerial As Long, ByVal NomeIndicador As String) As String
        Dim IndComeco As Integer
        Dim Inicio As Integer
        Dim Valor1 As String
        Dim Valor2 As Integer
        Dim Tamanho As Integer
        Dim Tamanho1 As Integer
        DLLG2_LimpaParams(CanalSerial)
        ' The name is added unconditionally, as in the other Le readers.
        DLLG2_AdicionaParam(CanalSerial, "NomeIndicador", NomeIndicador, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeIndicador")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then
            Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        Else
            Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 0)
            ' IndComeco is 24, the length of ValorNumericoIndicador= with its trailing space, so
            ' the numeric slice starts at that space.
            IndComeco = Len("ValorNumericoIndicador= ")
            ' If ValorTextoIndicador is absent, InStr returns 0, and Mid with a start of 0 raises
            ' ArgumentException on the next line.
            Inicio = InStr(Retorno1, "ValorTextoIndicador")
            ' Only the length of Valor1 is used afterwards. Mid stops at the end of the string, so
            ' asking for Len(Retorno1) characters yields the whole tail from the text marker.
            Valor1 = Mid(Retorno1, Inicio, Len(Retorno1))
            Tamanho = Len(Valor1)
            ' Valor2 is 23: the 21-character text marker with its trailing space, plus 2.
            Valor2 = Len("ValorTextoIndicador= ") + 2
            Tamanho1 = Len(Retorno1)
            ' The slice takes Inicio - 24 characters from position 24, ending just before the text
            ' marker. With the marker at 27, that is characters 24 to 26. A marker found before
            ' position 24 gives a negative length, and Mid raises ArgumentException.
            Retorno2 = Mid(Retorno1, IndComeco, Inicio - IndComeco)
            ' Worked through, the start is Len - Inicio + 25 and the length is Inicio - 25. For a
            ' 50-character reply with the text marker at 27, Tamanho is 24, so Retorno3 gets
            ' characters 48 and 49.
            Retorno3 = Mid(Retorno1, Tamanho + Valor2 + 1, Tamanho1 - (Tamanho + Valor2 + 1))
        End If
        ' On an error, the name fetched above is returned unchanged. The TRUE or FALSE text is
        ' produced only on the success path.
        If Ret2 > 0 Then
            DataRegis_LeIndicador = Retorno1
        Else
            ' CInt raises InvalidCastException when the sliced text is not numeric. Any value
            ' above zero counts as TRUE, and zero or a negative value counts as FALSE.
            If CInt(Retorno2) > 0 Then DataRegis_LeIndicador = "TRUE" Else DataRegis_LeIndicador = "FALSE"
        End If
    End Function

    ''' <summary>
    ''' Unlike the other Le readers, it uses no length variables. Asking Mid for the full length
    ''' reads to the end, so nothing is trimmed from the tail.
    ''' </summary>
    Public Function DataRegis_LeMoeda(ByVal CanalSerial As Long, ByVal NomeDadoMonetario As String) As String
        DLLG2_LimpaParams(CanalSerial)
        DLLG2_AdicionaParam(CanalSerial, "NomeDadoMonetario", NomeDadoMonetario, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeMoeda")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then
            Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        Else
            Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 0)
            ' The slice starts at position 12, just past ValorMoeda=, and runs to the end, because
            ' Mid stops at the end of the string. A reply of 11 characters or fewer gives an empty
            ' string.
            Retorno1 = Mid(Retorno1, Len("ValorMoeda=") + 1, Len(Retorno1))
        End If
        DataRegis_LeMoeda = Retorno1
    End Function

    Public Function DataRegis_LeImpressao(ByVal CanalSerial As Long) As String
        Dim IndComeco As Integer
        Dim Tamanho As Integer
        ' No parameter is added, so LeImpressao runs with an empty list and needs no selecting
        ' key.
        DLLG2_LimpaParams(CanalSerial)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeImpressao")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then
            Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        Else
            Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 0)
            ' IndComeco is 17 and the length is Len - 17, so characters 17 to Len - 1 are kept;
            ' for example, a 30-character reply yields 13. A reply shorter than 17 characters
            ' makes the length negative, and Mid raises ArgumentException.
            IndComeco = Len("TextoImpressao= ") + 1
            Tamanho = Len(Retorno1) - IndComeco
            Retorno1 = Mid(Retorno1, IndComeco, Tamanho)
        End If
        DataRegis_LeImpressao = Retorno1
    End Function

    ''' <summary>
    ''' Sends the same four keys with the same type codes as DataRegis_DefineAliquota, each only
    ''' when non-empty, and returns text rather than a code.
    ''' </summary>
    Public Function DataRegis_LeAliquota(ByVal CanalSerial As Long, _
                                         ByVal AliquotaICMS As String, _
                                         ByVal CodAliquotaProgramavel As String, _
                                         ByVal DescricaoAliquota As String, _
                                         ByVal PercentualAliquota As String) As String

        DLLG2_LimpaParams(CanalSerial)

        If Len(AliquotaICMS) > 0 Then DLLG2_AdicionaParam(CanalSerial, "AliquotaICMS", AliquotaICMS, PARAMETRO_INDICADOR)
        If Len(CodAliquotaProgramavel) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodAliquotaProgramavel", CodAliquotaProgramavel, PARAMETRO_UINT)
        If Len(DescricaoAliquota) > 0 Then DLLG2_AdicionaParam(CanalSerial, "DescricaoAliquota", DescricaoAliquota, PARAMETRO_STRING)
        If Len(PercentualAliquota) > 0 Then DLLG2_AdicionaParam(CanalSerial, "PercentualAliquota", PercentualAliquota, PARAMETRO_MONEY)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeAliquota")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        ' The string returned is the error name when Ret2 is positive and the reply list
        ' otherwise, and only Ret2 tells which. LeDepartamento, LeGerencial and LeMeioPagamento
        ' behave the same way.
        DataRegis_LeAliquota = Retorno1
    End Function

    ''' <summary>
    ''' Uses the same keys and codes as DataRegis_ExcluiDepartamento. The reply list is fetched with
    ''' size 50, and the text is returned without slicing.
    ''' </summary>
    Public Function DataRegis_LeDepartamento(ByVal CanalSerial As Long, _
                                             ByVal CodDepartamento As String, _
                                             ByVal NomeDepartamento As String) As String

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodDepartamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodDepartamento", CodDepartamento, PARAMETRO_UINT)
        If Len(NomeDepartamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeDepartamento", NomeDepartamento, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeDepartamento")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_LeDepartamento = Retorno1
    End Function

    ''' <summary>
    ''' Selects the report by code, by name, or both, and returns the unsliced reply list or the
    ''' error name.
    ''' </summary>
    Public Function DataRegis_LeGerencial(ByVal CanalSerial As Long, _
                                          ByVal CodGerencial As String, _
                                          ByVal NomeGerencial As String) As String

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodGerencial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodGerencial", CodGerencial, PARAMETRO_UINT)
        If Len(NomeGerencial) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeGerencial", NomeGerencial, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeGerencial")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_LeGerencial = Retorno1
    End Function

    ''' <summary>
    ''' The code key is CodMeioPagamentoProgram, as in DefineMeioPagamento and ExcluiMeioPagamento,
    ''' not the CodMeioPagamento key used when paying.
    ''' </summary>
    Public Function DataRegis_LeMeioPagamento(ByVal CanalSerial As Long, _
                                              ByVal CodMeioPagamentoProgram As String, _
                                              ByVal NomeMeioPagamento As String) As String

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodMeioPagamentoProgram) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodMeioPagamentoProgram", CodMeioPagamentoProgram, PARAMETRO_UINT)
        If Len(NomeMeioPagamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeMeioPagamento", NomeMeioPagamento, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeMeioPagamento")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_LeMeioPagamento = Retorno1
    End Function

    ''' <summary>
    ''' Sends the same keys as DataRegis_ExcluiNaoFiscal. On success it returns the reply list,
    ''' which is also left in Retorno1.
    ''' </summary>
    Public Function DataRegis_LeNaoFiscal(ByVal CanalSerial As Long, _
                                          ByVal CodNaoFiscal As String, _
                                          ByVal NomeNaoFiscal As String) As String

        ' Resposta starts empty, so on an error this function returns an empty string. The other
        ' Le wrappers return the error name instead.
        Dim Resposta As String = ""
        DLLG2_LimpaParams(CanalSerial)

        If Len(CodNaoFiscal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodNaoFiscal", CodNaoFiscal, PARAMETRO_UINT)
        If Len(NomeNaoFiscal) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeNaoFiscal", NomeNaoFiscal, PARAMETRO_STRING)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "LeNaoFiscal")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then
            Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        Else
            Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
            Resposta = Retorno1
        End If
        ' On an error, Retorno1 still receives the error name even though an empty string is
        ' returned, so a caller can read the name there.
        DataRegis_LeNaoFiscal = Resposta
    End Function

    ''' <summary>
    ''' The payment can be identified by code, by name, or both. TextoAdicional is optional free
    ''' text, and Valor uses the money code.
    ''' </summary>
    Public Function DataRegis_PagaCupom(ByVal CanalSerial As Long, _
                                        ByVal CodMeioPagamento As String, _
                                        ByVal NomeMeioPagamento As String, _
                                        ByVal TextoAdicional As String, _
                                        ByVal Valor As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(CodMeioPagamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodMeioPagamento", CodMeioPagamento, PARAMETRO_UINT)
        If Len(NomeMeioPagamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeMeioPagamento", NomeMeioPagamento, PARAMETRO_STRING)
        If Len(TextoAdicional) > 0 Then DLLG2_AdicionaParam(CanalSerial, "TextoAdicional", TextoAdicional, PARAMETRO_STRING)
        If Len(Valor) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Valor", Valor, PARAMETRO_MONEY)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "PagaCupom")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_PagaCupom = Ret2
    End Function

    ''' <summary>
    ''' Data goes with the date code and Hora with the time code. Either may be left empty, which
    ''' omits that key from the command.
    ''' </summary>
    Public Function DataRegis_ProgramaRelogio(ByVal CanalSerial As Long, _
                                              ByVal Data As String, _
                                              ByVal Hora As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(Data) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Data", Data, PARAMETRO_DATA)
        If Len(Hora) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Hora", Hora, PARAMETRO_HORA)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ProgramaRelogio")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        DataRegis_ProgramaRelogio = Ret2
    End Function

    ''' <summary>
    ''' Takes no parameters. Only a positive code changes Retorno1.
    ''' </summary>
    Public Function DataRegis_ReimprimeViaCreditoDebito(ByVal CanalSerial As Long) As Long

        DLLG2_LimpaParams(CanalSerial)
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "ReimprimeViaCreditoDebito")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0)
        DataRegis_ReimprimeViaCreditoDebito = Ret2
    End Function

    ''' <summary>
    ''' The DLL command sent is VendaDeItem, which differs from this method's name.
    ''' </summary>
    Public Function DataRegis_VendeItem(ByVal CanalSerial As Long, _
                                        ByVal AliquotaICMS As String, _
                                        ByVal CodAliquota As String, _
                                        ByVal CodDepartamento As String, _
                                        ByVal CODPRODUTO As String, _
                                        ByVal NomeDepartamento As String, _
                                        ByVal NomeProduto As String, _
                                        ByVal PercentualAliquota As String, _
                                        ByVal PrecoUnitario As String, _
                                        ByVal Quantidade As String, _
                                        ByVal Unidade As String) As Long

        DLLG2_LimpaParams(CanalSerial)

        If Len(AliquotaICMS) > 0 Then DLLG2_AdicionaParam(CanalSerial, "AliquotaICMS", AliquotaICMS, PARAMETRO_INDICADOR)
        ' A tax rate can be given by CodAliquota, or by PercentualAliquota together with the
        ' AliquotaICMS flag. The wrapper sends every non-empty one and leaves the choice among
        ' them to the DLL.
        If Len(CodAliquota) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodAliquota", CodAliquota, PARAMETRO_UINT)
        ' The department, likewise, may be given by CodDepartamento (UINT), by NomeDepartamento,
        ' or both.
        If Len(CodDepartamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodDepartamento", CodDepartamento, PARAMETRO_UINT)
        ' The key sent is the quoted name, not the argument name, so CODPRODUTO goes out as
        ' CodProduto.
        If Len(CODPRODUTO) > 0 Then DLLG2_AdicionaParam(CanalSerial, "CodProduto", CODPRODUTO, PARAMETRO_STRING)
        If Len(NomeDepartamento) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeDepartamento", NomeDepartamento, PARAMETRO_STRING)
        If Len(NomeProduto) > 0 Then DLLG2_AdicionaParam(CanalSerial, "NomeProduto", NomeProduto, PARAMETRO_STRING)
        If Len(PercentualAliquota) > 0 Then DLLG2_AdicionaParam(CanalSerial, "PercentualAliquota", PercentualAliquota, PARAMETRO_MONEY)
        If Len(PrecoUnitario) > 0 Then DLLG2_AdicionaParam(CanalSerial, "PrecoUnitario", PrecoUnitario, PARAMETRO_MONEY)
        ' Quantidade is typed with the money code, like PrecoUnitario, not with an integer code.
        ' CancelaItemFiscal does the same.
        If Len(Quantidade) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Quantidade", Quantidade, PARAMETRO_MONEY)
        If Len(Unidade) > 0 Then DLLG2_AdicionaParam(CanalSerial, "Unidade", Unidade, PARAMETRO_STRING)
        ' The command name is fixed text here. Renaming the wrapper has no effect on what is sent,
        ' and editing this string changes the command the DLL runs.
        Ret1 = DLLG2_ExecutaComando(CanalSerial, "VendaDeItem")
        Ret2 = DLLG2_ObtemCodErro(CanalSerial)
        If Ret2 > 0 Then Retorno1 = DLLG2_ObtemNomeErro(CanalSerial, Retorno2, 0) Else Retorno1 = DLLG2_ObtemRetornos(CanalSerial, Retorno2, 50)
        DataRegis_VendeItem = Ret2
    End Function

End Module
