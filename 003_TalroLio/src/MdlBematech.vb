' Turns numeric values reported by a fiscal printer into Portuguese text an operator can read, and
' holds one printer object that the rest of the program reaches through this module. The fiscal
' flag routine splits one combined value into several lines by testing and subtracting flag values
' from largest to smallest. The cheque status routine and the error routine each map a single code
' to a single message and give an empty string for a code they have no branch for. None of the
' three routines reads or changes the shared object or any other module state, so they can be
' called in any order and give the same text for the same input. Module members are callable
' without the module name wherever the module is visible.
Partial Module MdlBematech

#Region " Rotinas para serem utilizadas. Nenhuma Modificaçao deve ser feita nelas "

    ''' <summary>
    ''' One instance shared by the whole program, created when the module is first used. Every
    ''' caller drives the printer through this same object, so replacing or re-creating it affects
    ''' all of them at once.
    ''' </summary>
    Public ECF As New Alsalia_ECF

    ''' <summary>
    ''' Turns the printer's fiscal flag value into one text line per flag that is set. The tests run
    ''' from the highest value down, and each match subtracts its value so later tests see only the
    ''' lower bits. Reordering them would let a high bit satisfy a lower test. Example: 137 = 128 +
    ''' 8 + 1 gives "Memória fiscal lotada", "Já houve redução 'Z' no dia" and "Cupom fiscal
    ''' aberto", in that order.
    ''' </summary>
    Public Function AnalisaFlagsFiscais(ByVal FlagFiscal As Integer) As String

        ' Stays empty when none of the tested flags is set, so 0 or a negative value returns an
        ' empty string.
        Dim strFlagFiscal As String = ""

        ' The >= test works as a bit test only because higher values are removed first. For a
        ' value built from the tested flags, once 128 is gone the rest can add up to at most
        ' 32+8+4+2+1 = 47, so nothing left can reach 128 again, and the same holds at each lower
        ' step. Example: 130 = 128 + 2 passes here and drops to 2, fails the 32, 8 and 4 tests,
        ' and then passes the 2 test.
        If FlagFiscal >= 128 Then
            ' This branch assigns instead of appending. That is correct only while it stays the
            ' first test; moving it lower would discard the lines already built. Every line,
            ' including the last, ends with Chr(13), a bare carriage return with no line feed, so
            ' callers that display or split the result always get that trailing separator.
            strFlagFiscal = "Memória fiscal lotada" & Chr(13)
            ' For any input from 128 to 255 this leaves a value from 0 to 127, so none of the
            ' lower thresholds can be passed by the 128 flag itself.
            FlagFiscal = FlagFiscal - 128
        End If
        ' The subtraction inside each branch is what keeps the results independent. With 40 = 32 +
        ' 8, removing 32 here leaves 8 for the next test, which then adds the 'Z' reduction line.
        If FlagFiscal >= 32 Then
            ' Appending keeps the 128 line, when present, at the front, so the text always lists
            ' the set flags from highest value to lowest.
            strFlagFiscal = strFlagFiscal & "Permite o cancelamento do cupom" & Chr(13)
            ' This subtracts exactly the value just tested, so a remainder of zero means none of
            ' the smaller tested flags is set and every later branch is skipped.
            FlagFiscal = FlagFiscal - 32
        End If
        ' Example: 12 = 8 + 4 passes here and leaves 4, and the next test then adds the
        ' summer-time line. The result is two lines, with the Z reduction line first.
        If FlagFiscal >= 8 Then
            strFlagFiscal = strFlagFiscal & "Já houve redução 'Z' no dia" & Chr(13)
            FlagFiscal = FlagFiscal - 8
        End If
        ' The order of the result's lines follows the order of these tests and not any priority
        ' between the conditions. A caller that shows only the first line sees the highest flag
        ' that is set.
        If FlagFiscal >= 4 Then
            strFlagFiscal = strFlagFiscal & "Horário de verão selecionado" & Chr(13)
            FlagFiscal = FlagFiscal - 4
        End If
        ' Example: 3 = 2 + 1 reaches here with nothing added yet. It gives the payment-closing
        ' line, leaves 1, and the last test adds the open-coupon line.
        If FlagFiscal >= 2 Then
            strFlagFiscal = strFlagFiscal & "Fechamento de formas de Pagamento iniciado" & Chr(13)
            FlagFiscal = FlagFiscal - 2
        End If
        ' This is the lowest flag tested. By this point a value built from the tested flags has
        ' been reduced to 0 or 1.
        If FlagFiscal >= 1 Then
            strFlagFiscal = strFlagFiscal & "Cupom fiscal aberto" & Chr(13)
            FlagFiscal = FlagFiscal - 1
        End If

        ' For 0 no test passes, and the empty string set at the declaration comes back unchanged,
        ' so an empty result means none of the listed states is present. Example: 45 = 32 + 8 + 4
        ' + 1 returns four lines: cancellation allowed, Z reduction, summer time and open coupon,
        ' each followed by Chr(13).
        Return strFlagFiscal

    End Function

    ''' <summary>
    ''' Translates the cheque-printing status code. Only 1 to 4 have a message, and each message
    ''' ends in Chr(13), the same as the fiscal flag text, so both can be concatenated directly.
    ''' </summary>
    Public Function AnalisaStatusCheque(ByVal StatusCheque As Integer) As String
        ' Each branch returns at once, so at most one message is produced. The status is compared
        ' for equality and never split like the fiscal flags, so 3 means only "positioned" and not
        ' 1 + 2.
        If StatusCheque = 1 Then
            ' Here 1 is the all-good value, while the error routine below uses 0 for success. A
            ' cheque status of 0 falls to the Else and yields an empty string, not this text.
            Return "Impressora ok." & Chr(13)
        ElseIf StatusCheque = 2 Then
            Return "Cheque em impressão." & Chr(13)
        ElseIf StatusCheque = 3 Then
            Return "Cheque posicionado." & Chr(13)
        ElseIf StatusCheque = 4 Then
            ' Status 4 is the highest value with a message. 5, anything larger and any negative
            ' value reach the Else and return an empty string, which adds neither text nor a
            ' Chr(13) separator when concatenated after fiscal flag text.
            Return "Aguardando o posicionamento do cheque." & Chr(13)
        Else : Return ""
        End If
    End Function

    ''' <summary>
    ''' Translates the printer's ST3 error code into a message for the operator. Code 0 means
    ''' success and still returns text ("Comando ok."). An empty result therefore only means a code
    ''' with no branch: 216, any value above 218, or any negative value.
    ''' </summary>
    Public Function Erro_Bematech(ByVal ST3 As Integer) As String

        ' This empty default is what an unmapped code returns. Unlike the other two routines,
        ' these messages have no trailing Chr(13), so callers that join several results must add
        ' their own separator.
        Dim Falha_Erro As String = ""

        ' Codes are compared one at a time and the first equal branch wins. A new code can be
        ' added anywhere in the chain without affecting the others. Reusing a value that already
        ' has a branch would make the later branch unreachable.
        If ST3 = 0 Then
            ' Every branch only assigns, so execution always continues to the single Return at the
            ' end. The parentheses around each literal group nothing and leave the value
            ' unchanged.
            Falha_Erro = ("Comando ok.")
        ElseIf ST3 = 1 Then
            Falha_Erro = ("Comando inválido.")
        ElseIf ST3 = 2 Then
            Falha_Erro = ("Erro desconhecido.")
        ElseIf ST3 = 3 Then
            Falha_Erro = ("Número de parâmetro inválido.")
        ElseIf ST3 = 4 Then
            Falha_Erro = ("Tipo de parâmetro inválido.")
        ElseIf ST3 = 5 Then
            Falha_Erro = ("Todas alíquotas já programadas.")
        ElseIf ST3 = 6 Then
            Falha_Erro = ("Totalizador não fiscal já programado.")
        ElseIf ST3 = 7 Then
            ' Codes 7 and 8 report opposite states of the fiscal coupon. The open state also
            ' appears as fiscal flag 1, with the text "Cupom fiscal aberto" ending in Chr(13)
            ' there instead of the period used here.
            Falha_Erro = ("Cupom fiscal aberto.")
        ElseIf ST3 = 8 Then
            Falha_Erro = ("Cupom fiscal fechado.")
        ElseIf ST3 = 9 Then
            Falha_Erro = ("ECF ocupado.")
        ElseIf ST3 = 10 Then
            ' By their texts, codes 10 to 13 describe the printer's physical state (in error, out
            ' of paper, head raised, offline), unlike neighbouring codes that reject a command.
            ' This routine treats them the same as every other code and only returns the text.
            Falha_Erro = ("Impressora em erro.")
        ElseIf ST3 = 11 Then
            Falha_Erro = ("Impressora sem papel.")
        ElseIf ST3 = 12 Then
            Falha_Erro = ("Impressora com cabeça levantada.")
        ElseIf ST3 = 13 Then
            Falha_Erro = ("Impressora off line.")
        ElseIf ST3 = 14 Then
            Falha_Erro = ("Alíquota não programada.")
        ElseIf ST3 = 15 Then
            Falha_Erro = ("Terminador de string faltando.")
        ElseIf ST3 = 16 Then
            Falha_Erro = ("Acréscimo ou desconto maior que o Total do cupom fiscal.")
        ElseIf ST3 = 17 Then
            Falha_Erro = ("Cupom fiscal sem Item vendido.")
        ElseIf ST3 = 18 Then
            Falha_Erro = ("Comando não efetivado.")
        ElseIf ST3 = 19 Then
            Falha_Erro = ("Sem espaço para novas formas de Pagamento.")
        ElseIf ST3 = 20 Then
            Falha_Erro = ("Forma de Pagamento não programada.")
        ElseIf ST3 = 21 Then
            Falha_Erro = ("Índice maior que número de forma de Pagamento.")
        ElseIf ST3 = 22 Then
            Falha_Erro = ("Formas de Pagamento encerradas.")
        ElseIf ST3 = 23 Then
            Falha_Erro = ("Cupom não Totalizado.")
        ElseIf ST3 = 24 Then
            ' The hexadecimal and decimal figures in this text are part of the literal message and
            ' are not computed from ST3.
            Falha_Erro = ("Comando maior que 7fh (127d).")
        ElseIf ST3 = 25 Then
            Falha_Erro = ("Cupom fiscal aberto e sem ítem.")
        ElseIf ST3 = 26 Then
            Falha_Erro = ("Cancelamento não imediatamente após.")
        ElseIf ST3 = 27 Then
            Falha_Erro = ("Cancelamento já efetuado.")
        ElseIf ST3 = 28 Then
            Falha_Erro = ("Comprovante de crédito ou débito não permitido ou já emitido.")
        ElseIf ST3 = 29 Then
            Falha_Erro = ("Meio de Pagamento não permite tef.")
        ElseIf ST3 = 30 Then
            Falha_Erro = ("Sem comprovante não fiscal aberto.")
        ElseIf ST3 = 31 Then
            Falha_Erro = ("Comprovante de crédito ou débito já aberto.")
        ElseIf ST3 = 32 Then
            Falha_Erro = ("Reimpressão não permitida.")
        ElseIf ST3 = 33 Then
            Falha_Erro = ("Comprovante não fiscal já aberto.")
        ElseIf ST3 = 34 Then
            Falha_Erro = ("Totalizador não fiscal não programado.")
        ElseIf ST3 = 35 Then
            Falha_Erro = ("Cupom não fiscal sem ítem vendido.")
        ElseIf ST3 = 36 Then
            Falha_Erro = ("Acréscimo e desconto maior que Total cnf.")
        ElseIf ST3 = 37 Then
            Falha_Erro = ("Meio de Pagamento não indicado.")
        ElseIf ST3 = 38 Then
            Falha_Erro = ("Meio de Pagamento diferente do Total do recebimento.")
        ElseIf ST3 = 39 Then
            Falha_Erro = ("Não permitido mais de uma sangria ou suprimento.")
        ElseIf ST3 = 40 Then
            Falha_Erro = ("Relatório gerencial já programado.")
        ElseIf ST3 = 41 Then
            Falha_Erro = ("Relatório gerencial não programado.")
        ElseIf ST3 = 42 Then
            Falha_Erro = ("Relatório gerencial não permitido.")
        ElseIf ST3 = 43 Then
            ' Going by their texts, codes 43 to 47 all concern the MFD, as do others such as 140,
            ' 146 and 160. Nothing in the code marks them as a set, so a caller that wants to
            ' group MFD problems must list these codes itself.
            Falha_Erro = ("MFD não inicializada.")
        ElseIf ST3 = 44 Then
            Falha_Erro = ("MFD ausente.")
        ElseIf ST3 = 45 Then
            Falha_Erro = ("MFD sem número de série.")
        ElseIf ST3 = 46 Then
            Falha_Erro = ("MFD já inicializada.")
        ElseIf ST3 = 47 Then
            Falha_Erro = ("MFD lotada.")
        ElseIf ST3 = 48 Then
            Falha_Erro = ("Cupom não fiscal aberto.")
        ElseIf ST3 = 49 Then
            Falha_Erro = ("Memória fiscal desconectada.")
        ElseIf ST3 = 50 Then
            Falha_Erro = ("Memória fiscal sem número de série da MFD.")
        ElseIf ST3 = 51 Then
            ' Code 51 and fiscal flag 128 in AnalisaFlagsFiscais carry nearly the same words,
            ' "Memória fiscal lotada". One ends with a period and the other with Chr(13), so a
            ' direct comparison of the two strings finds them different.
            Falha_Erro = ("Memória fiscal lotada.")
        ElseIf ST3 = 52 Then
            Falha_Erro = ("Data inicial inválida.")
        ElseIf ST3 = 53 Then
            Falha_Erro = ("Data final inválida.")
        ElseIf ST3 = 54 Then
            Falha_Erro = ("Contador de redução z inicial inválido.")
        ElseIf ST3 = 55 Then
            Falha_Erro = ("Contador de redução z final inválido.")
        ElseIf ST3 = 56 Then
            Falha_Erro = ("Erro de alocação.")
        ElseIf ST3 = 57 Then
            Falha_Erro = ("Dados do rtc incorretos.")
        ElseIf ST3 = 58 Then
            Falha_Erro = ("Data anterior ao último documento emitido.")
        ElseIf ST3 = 59 Then
            Falha_Erro = ("Fora de intervenção técnica.")
        ElseIf ST3 = 60 Then
            Falha_Erro = ("Em intervenção técnica.")
        ElseIf ST3 = 61 Then
            Falha_Erro = ("Erro na memória de trabalho.")
        ElseIf ST3 = 62 Then
            Falha_Erro = ("já houve movimento no dia.")
        ElseIf ST3 = 63 Then
            ' The time in this text is fixed in the literal. It is not read from the printer or
            ' the system clock, so the message reads 23:59 regardless of the actual time.
            Falha_Erro = ("A impressora fiscal está bloqueada até as 23:59 por motivo de Redução Z realizada no periodo.")
        ElseIf ST3 = 64 Then
            Falha_Erro = ("Forma de Pagamento aberta.")
        ElseIf ST3 = 65 Then
            Falha_Erro = ("Aguardando primeiro proprietário.")
        ElseIf ST3 = 66 Then
            ' This text and code 63's are the longest messages in the chain and contain no line
            ' break. Any wrapping for a narrow display has to be done by the caller.
            Falha_Erro = ("Redução Z do período anterior ainda pendente. Impressora Fiscal inoperante. Favor executar REDUÇÃO Z.")
        ElseIf ST3 = 67 Then
            Falha_Erro = ("ECF ou loja igual a zero.")
        ElseIf ST3 = 68 Then
            Falha_Erro = ("Cupom adicional não permitido.")
        ElseIf ST3 = 69 Then
            Falha_Erro = ("Desconto maior que Total vendido em icms.")
        ElseIf ST3 = 70 Then
            Falha_Erro = ("Recebimento não fiscal nulo não permitido.")
        ElseIf ST3 = 71 Then
            Falha_Erro = ("Acréscimo ou desconto maior que Total não fiscal.")
        ElseIf ST3 = 72 Then
            ' Code 72's text begins with the same words as code 51's and adds "para novo
            ' cartucho". A caller matching on the start of the message could confuse the two,
            ' while comparing ST3 keeps them apart.
            Falha_Erro = ("Memória fiscal lotada para novo cartucho.")
        ElseIf ST3 = 73 Then
            Falha_Erro = ("Erro de gravação na mf.")
        ElseIf ST3 = 74 Then
            Falha_Erro = ("Erro de gravação na MFD.")
        ElseIf ST3 = 75 Then
            Falha_Erro = ("Dados do rtc anteriores ao último doc armazenado.")
        ElseIf ST3 = 76 Then
            Falha_Erro = ("Memória fiscal sem espaço para gravar leituras da MFD.")
        ElseIf ST3 = 77 Then
            Falha_Erro = ("Memória fiscal sem espaço para gravar versao do sb.")
        ElseIf ST3 = 78 Then
            Falha_Erro = ("Descrição igual a default não permitido.")
        ElseIf ST3 = 79 Then
            Falha_Erro = ("Extrapolado número de repetições permitidas.")
        ElseIf ST3 = 80 Then
            Falha_Erro = ("Segunda via do comprovante de crédito ou débito não permitido.")
        ElseIf ST3 = 81 Then
            Falha_Erro = ("Parcelamento fora da sequência.")
        ElseIf ST3 = 82 Then
            Falha_Erro = ("Comprovante de crédito ou débito aberto.")
        ElseIf ST3 = 83 Then
            Falha_Erro = ("Texto com sequência de esc inválida.")
        ElseIf ST3 = 84 Then
            Falha_Erro = ("Texto com sequência de esc incompleta.")
        ElseIf ST3 = 85 Then
            Falha_Erro = ("Venda com Valor nulo.")
        ElseIf ST3 = 86 Then
            Falha_Erro = ("Estorno de Valor nulo.")
        ElseIf ST3 = 87 Then
            Falha_Erro = ("Forma de Pagamento diferente do Total da sangria.")
        ElseIf ST3 = 88 Then
            Falha_Erro = ("Redução não permitida em intervenção técnica.")
        ElseIf ST3 = 89 Then
            Falha_Erro = ("Aguardando rz para entrada em intervenção técnica.")
        ElseIf ST3 = 90 Then
            Falha_Erro = ("Forma de Pagamento com Valor nulo não permitido.")
        ElseIf ST3 = 91 Then
            Falha_Erro = ("Acréscimo e desconto maior que Valor do ítem.")
        ElseIf ST3 = 92 Then
            Falha_Erro = ("Autenticação não permitida.")
        ElseIf ST3 = 93 Then
            Falha_Erro = ("Timeout na validação.")
        ElseIf ST3 = 94 Then
            Falha_Erro = ("Comando não executado em Impressora bilhete de passagem.")
        ElseIf ST3 = 95 Then
            Falha_Erro = ("Comando não executado em Impressora de cupom fiscal.")
        ElseIf ST3 = 96 Then
            Falha_Erro = ("Cupom não fiscal fechado.")
        ElseIf ST3 = 97 Then
            Falha_Erro = ("Parâmetro não ascii em campo ascii.")
        ElseIf ST3 = 98 Then
            Falha_Erro = ("Parâmetro não ascii numérico em campo ascii numérico.")
        ElseIf ST3 = 99 Then
            Falha_Erro = ("Tipo de transporte inválido.")
        ElseIf ST3 = 100 Then
            Falha_Erro = ("Data e hora inválida.")
        ElseIf ST3 = 101 Then
            Falha_Erro = ("Sem relatório gerencial ou comprovante de crédito ou débito aberto.")
        ElseIf ST3 = 102 Then
            Falha_Erro = ("Número do Totalizador não fiscal inválido.")
        ElseIf ST3 = 103 Then
            Falha_Erro = ("Parâmetro de acréscimo ou desconto inválido.")
        ElseIf ST3 = 104 Then
            Falha_Erro = ("Acréscimo ou desconto em sangria ou suprimento não permitido.")
        ElseIf ST3 = 105 Then
            Falha_Erro = ("Número do relatório gerencial inválido.")
        ElseIf ST3 = 106 Then
            Falha_Erro = ("Forma de Pagamento origem não programada.")
        ElseIf ST3 = 107 Then
            Falha_Erro = ("Forma de Pagamento destino não programada.")
        ElseIf ST3 = 108 Then
            Falha_Erro = ("Estorno maior que forma Pagamento.")
        ElseIf ST3 = 109 Then
            Falha_Erro = ("Caracter numérico na codificação gt não permitido.")
        ElseIf ST3 = 110 Then
            Falha_Erro = ("Erro na inicialização da mf.")
        ElseIf ST3 = 111 Then
            Falha_Erro = ("Nome do Totalizador em branco não permitido.")
        ElseIf ST3 = 112 Then
            Falha_Erro = ("Data e hora anteriores ao último doc armazenado.")
        ElseIf ST3 = 113 Then
            ' Code 113 returns the same text as code 103, so the message alone does not show which
            ' of the two codes the printer reported.
            Falha_Erro = ("Parâmetro de acréscimo ou desconto inválido.")
        ElseIf ST3 = 114 Then
            ' The figure of three hundred is wording inside the message; nothing in this routine
            ' counts items.
            Falha_Erro = ("Ítem anterior aos trezentos últimos.")
        ElseIf ST3 = 115 Then
            Falha_Erro = ("Ítem não existe ou já cancelado.")
        ElseIf ST3 = 116 Then
            Falha_Erro = ("Código com espaços não permitido.")
        ElseIf ST3 = 117 Then
            Falha_Erro = ("Descricao sem caracter alfabético não permitido.")
        ElseIf ST3 = 118 Then
            Falha_Erro = ("Acréscimo maior que Valor do ítem.")
        ElseIf ST3 = 119 Then
            Falha_Erro = ("Desconto maior que Valor do ítem.")
        ElseIf ST3 = 120 Then
            Falha_Erro = ("Desconto em iss não permitido.")
        ElseIf ST3 = 121 Then
            Falha_Erro = ("Acréscimo em ítem já efetuado.")
        ElseIf ST3 = 122 Then
            Falha_Erro = ("Desconto em ítem já efetuado.")
        ElseIf ST3 = 123 Then
            Falha_Erro = ("Erro na memória fiscal chamar credenciado.")
        ElseIf ST3 = 124 Then
            Falha_Erro = ("Aguardando gravação na memória fiscal.")
        ElseIf ST3 = 125 Then
            Falha_Erro = ("Caracter repetido na codificação do gt.")
        ElseIf ST3 = 126 Then
            Falha_Erro = ("Versão já gravada na memória fiscal.")
        ElseIf ST3 = 127 Then
            Falha_Erro = ("Estouro de capacidade no cheque.")
        ElseIf ST3 = 128 Then
            ' Codes 93, 128, 159 and 191 all report a timeout. The routine only names the
            ' condition and does no waiting or retrying of its own.
            Falha_Erro = ("Timeout na leitura do cheque.")
        ElseIf ST3 = 129 Then
            Falha_Erro = ("Mês inválido.")
        ElseIf ST3 = 130 Then
            Falha_Erro = ("Coordenada inválida.")
        ElseIf ST3 = 131 Then
            ' Codes 131 to 139 all report text overlapping on a cheque. Codes 132 to 139 each name
            ' the field involved and differ only in that final field name.
            Falha_Erro = ("Sobreposição de texto.")
        ElseIf ST3 = 132 Then
            Falha_Erro = ("Sobreposição de texto no Valor.")
        ElseIf ST3 = 133 Then
            Falha_Erro = ("Sobreposição de texto no extenso.")
        ElseIf ST3 = 134 Then
            Falha_Erro = ("Sobreposição de texto no favorecido.")
        ElseIf ST3 = 135 Then
            Falha_Erro = ("Sobreposição de texto na localidade.")
        ElseIf ST3 = 136 Then
            Falha_Erro = ("Sobreposição de texto no opcional.")
        ElseIf ST3 = 137 Then
            Falha_Erro = ("Sobreposição de texto no dia.")
        ElseIf ST3 = 138 Then
            Falha_Erro = ("Sobreposição de texto no mês.")
        ElseIf ST3 = 139 Then
            Falha_Erro = ("Sobreposição de texto no ano.")
        ElseIf ST3 = 140 Then
            Falha_Erro = ("Usando MFD de outro ECF.")
        ElseIf ST3 = 141 Then
            Falha_Erro = ("Primeiro dado diferente de esc ou 1c.")
        ElseIf ST3 = 142 Then
            Falha_Erro = ("Não permitido alterar sem intervenção técnica.")
        ElseIf ST3 = 143 Then
            Falha_Erro = ("Dados da última rz corrompidos.")
        ElseIf ST3 = 144 Then
            Falha_Erro = ("Comando não permitido no modo inicialização.")
        ElseIf ST3 = 145 Then
            Falha_Erro = ("Aguardando acerto de relógio.")
        ElseIf ST3 = 146 Then
            Falha_Erro = ("MFD já inicializada para outra mf.")
        ElseIf ST3 = 147 Then
            Falha_Erro = ("Aguardando acerto do relógio ou desbloqueio pelo teclado.")
        ElseIf ST3 = 148 Then
            Falha_Erro = ("Valor forma de Pagamento maior que máximo permitido.")
        ElseIf ST3 = 149 Then
            Falha_Erro = ("Razão social em branco.")
        ElseIf ST3 = 150 Then
            Falha_Erro = ("Nome de fantasia em branco.")
        ElseIf ST3 = 151 Then
            Falha_Erro = ("Endereço em branco.")
        ElseIf ST3 = 152 Then
            Falha_Erro = ("Estorno de cdc não permitido.")
        ElseIf ST3 = 153 Then
            Falha_Erro = ("Dados do proprietário iguais ao atual.")
        ElseIf ST3 = 154 Then
            Falha_Erro = ("Estorno de forma de Pagamento não permitido.")
        ElseIf ST3 = 155 Then
            Falha_Erro = ("Descrição forma de Pagamento igual já programada.")
        ElseIf ST3 = 156 Then
            Falha_Erro = ("Acerto de horário de verão só imediatamente após rz.")
        ElseIf ST3 = 157 Then
            Falha_Erro = ("It não permitida mf reservada para rz.")
        ElseIf ST3 = 158 Then
            Falha_Erro = ("Senha cnpj inválida.")
        ElseIf ST3 = 159 Then
            Falha_Erro = ("Timeout na inicialização da nova mf.")
        ElseIf ST3 = 160 Then
            Falha_Erro = ("Não encontrado dados na MFD.")
        ElseIf ST3 = 161 Then
            Falha_Erro = ("Sangria ou suprimento devem ser únicos no cnf.")
        ElseIf ST3 = 162 Then
            Falha_Erro = ("Índice da forma de Pagamento nulo não permitido.")
        ElseIf ST3 = 163 Then
            Falha_Erro = ("Uf destino inválida.")
        ElseIf ST3 = 164 Then
            Falha_Erro = ("Tipo de transporte incompatível com uf destino.")
        ElseIf ST3 = 165 Then
            Falha_Erro = ("Descrição do primeiro ítem do bilhete de passagem diferente de tarifa.")
        ElseIf ST3 = 166 Then
            Falha_Erro = ("Aguardando impressão de cheque ou autenticação.")
        ElseIf ST3 = 167 Then
            Falha_Erro = ("Não permitido programaçao cnpj ie com espaços em branco.")
        ElseIf ST3 = 168 Then
            Falha_Erro = ("Não permitido programação uf com espaços em branco.")
        ElseIf ST3 = 169 Then
            Falha_Erro = ("Número de impressões da fita detalhe nesta intervenção técnica esgotado.")
        ElseIf ST3 = 170 Then
            Falha_Erro = ("Cf já SubTotalizado.")
        ElseIf ST3 = 171 Then
            Falha_Erro = ("Cupom não SubTotalizado.")
        ElseIf ST3 = 172 Then
            Falha_Erro = ("Acréscimo em SubTotal já efetuado.")
        ElseIf ST3 = 173 Then
            Falha_Erro = ("Desconto em SubTotal já efetuado.")
        ElseIf ST3 = 174 Then
            Falha_Erro = ("Acréscimo nulo não permitido.")
        ElseIf ST3 = 175 Then
            Falha_Erro = ("Desconto nulo não permitido.")
        ElseIf ST3 = 176 Then
            Falha_Erro = ("Cancelamento de acréscimo ou desconto em SubTotal não permitido.")
        ElseIf ST3 = 177 Then
            Falha_Erro = ("Data inválida.")
        ElseIf ST3 = 178 Then
            Falha_Erro = ("Valor do cheque nulo não permitido.")
        ElseIf ST3 = 179 Then
            Falha_Erro = ("Valor do cheque inválido.")
        ElseIf ST3 = 180 Then
            Falha_Erro = ("Cheque sem localidade não permitido.")
        ElseIf ST3 = 181 Then
            Falha_Erro = ("Cancelamento acréscimo em ítem não permitido.")
        ElseIf ST3 = 182 Then
            Falha_Erro = ("Cancelamento desconto em ítem não permitido.")
        ElseIf ST3 = 183 Then
            Falha_Erro = ("Número máximo de ítens atingido.")
        ElseIf ST3 = 184 Then
            Falha_Erro = ("Número de ítem nulo não permitido.")
        ElseIf ST3 = 185 Then
            Falha_Erro = ("Mais que duas alíquotas diferentes no bilhete de passagem não permitido.")
        ElseIf ST3 = 186 Then
            Falha_Erro = ("Acréscimo ou desconto em Item não permitido.")
        ElseIf ST3 = 187 Then
            Falha_Erro = ("Cancelamento de acréscimo ou desconto em Item não permitido.")
        ElseIf ST3 = 188 Then
            Falha_Erro = ("Cliche já Impresso.")
        ElseIf ST3 = 189 Then
            Falha_Erro = ("Texto opcional do cheque excedeu o máximo permitido.")
        ElseIf ST3 = 190 Then
            Falha_Erro = ("Impressão automática no verso não permitido neste equipamento.")
        ElseIf ST3 = 191 Then
            Falha_Erro = ("Timeout na inserção do cheque.")
        ElseIf ST3 = 192 Then
            Falha_Erro = ("Overflow na capacidade de texto do comprovante de crédito ou débito.")
        ElseIf ST3 = 193 Then
            Falha_Erro = ("Programação de espaços entre cupons menor que o mínimo permitido.")
        ElseIf ST3 = 194 Then
            Falha_Erro = ("Equipamento não possui leitor de cheque.")
        ElseIf ST3 = 195 Then
            Falha_Erro = ("Programação de alíquota com Valor nulo não permitido.")
        ElseIf ST3 = 196 Then
            Falha_Erro = ("Parâmetro baud rate inválido.")
        ElseIf ST3 = 197 Then
            Falha_Erro = ("Configuração permitida somente pela porta dos fisco.")
        ElseIf ST3 = 198 Then
            ' The eleven-digit limit is stated only in the message; this routine checks no amount.
            Falha_Erro = ("Valor Total do Item excede 11 dígitos.")
        ElseIf ST3 = 199 Then
            Falha_Erro = ("Programação da moeda com espaços em braco não permitido.")
        ElseIf ST3 = 200 Then
            ' Like every other branch, this text is fixed. The 2 or 3 it mentions is not compared
            ' against anything here.
            Falha_Erro = ("Casas decimais devem ser programadas com 2 ou 3.")
        ElseIf ST3 = 201 Then
            Falha_Erro = ("Não permite cadastrar usuários diferentes na mesma MFD.")
        ElseIf ST3 = 202 Then
            Falha_Erro = ("Identificação do consumidor não permitida para sangria ou suprimento.")
        ElseIf ST3 = 203 Then
            Falha_Erro = ("Casas decimais em quantidade maior do que a permitida.")
        ElseIf ST3 = 204 Then
            Falha_Erro = ("Casas decimais do unitário maior do que o permitida.")
        ElseIf ST3 = 205 Then
            Falha_Erro = ("Posição reservada para icms.")
        ElseIf ST3 = 206 Then
            Falha_Erro = ("Posição reservada para iss.")
        ElseIf ST3 = 207 Then
            Falha_Erro = ("Todas as alíquotas com a mesma vinculação não permitido.")
        ElseIf ST3 = 208 Then
            Falha_Erro = ("Data de embarque anterior a data de emissão.")
        ElseIf ST3 = 209 Then
            Falha_Erro = ("Alíquota de iss não permitida sem inscrição municipal.")
        ElseIf ST3 = 210 Then
            Falha_Erro = ("Retorno pacote cliche fora da sequência.")
        ElseIf ST3 = 211 Then
            Falha_Erro = ("Espaço para armazenamento do cliche esgotado.")
        ElseIf ST3 = 212 Then
            Falha_Erro = ("Cliche gráfico não disponível para confirmação.")
        ElseIf ST3 = 213 Then
            Falha_Erro = ("Crc do cliche gráfico diferente do informado.")
        ElseIf ST3 = 214 Then
            Falha_Erro = ("Intervalo inválido.")
        ElseIf ST3 = 215 Then
            ' Code 215 ends an unbroken run: every integer from 0 to 215 has its own branch above.
            Falha_Erro = ("Usuário já programado.")
        ElseIf ST3 = 217 Then
            ' The chain jumps from 215 to 217 with no branch for 216, so that code falls through
            ' to the empty default.
            Falha_Erro = ("Detectada abertura do equipamento.")
        ElseIf ST3 = 218 Then
            ' Code 218 is the highest code handled. Its text overlaps codes 176, 181, 182 and 187,
            ' which also forbid cancelling an increase or discount and differ only in wording and
            ' in what the increase or discount applies to.
            Falha_Erro = ("Cancelamento de acréscimo/desconto não permitido.")
        End If

        ' This is the routine's one exit, reached after the matched branch or after every
        ' comparison fails. An unmatched code such as 500 is compared against each branch in turn
        ' before the empty string comes back.
        Return Falha_Erro

    End Function


#End Region


End Module
