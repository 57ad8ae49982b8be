Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao

    ''' <summary>
    ''' Envia o comando de Sangria para a impressora fiscal.
    ''' </summary>
    ''' <param name="Valor">[s/acento] Valor a retirar do caixa.</param>
    ''' <param name="Texto">[s/acento] Opcional: Nota sobre a retirada de caixa.</param>
    ''' <remarks>A sangria retira fisicamente do caixa uma quantidade de dinheiro que por motivos gerenciais e ou de liquides não podem ser mantidos em caixa.</remarks>
    ''' <example>
    ''' If <b>Param</b>.Enviar_Sangria("100") Then
    ''' MsgBox("Sangria enviada com sucesso.")
    ''' End If
    ''' </example>
    Public Function Enviar_Sangria(ByVal Valor As String, Optional ByVal Texto As String = "") As Boolean Implements TalroLioECF.Enviar_Sangria

        ' Sends a cash withdrawal to the brand named in Impressora. The method first blocks until
        ' Ligada() reports the printer on or the operator answers No. Each retry waits with
        ' Tempo(2000) and then asks again.
        While Ligada() = False
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar a Sangria.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio") = MsgBoxResult.No Then
                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Enviar_Sangria = False
                Exit Function
            End If
            Tempo(2000)
        End While

        ' If Impressora matches none of the listed brands, nothing is sent and the result stays
        ' False. The same holds for every method in this class.
        If Impressora = "DARUMA32" Then

            iRetorno = Daruma_FI_Sangria(Valor)
            If iRetorno = 1 Then
                Enviar_Sangria = True
            Else
                Enviar_Sangria = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "DARUMA" Then

            iRetorno = iSangria_ECF_Daruma(Valor, Texto)
            If iRetorno = 1 Then
                ' COO is set to six spaces so that rInfoEstentida1_ECF_Daruma has a fixed-width
                ' string to write into after a successful withdrawal.
                COO = Space(6)
                Call rInfoEstentida1_ECF_Daruma(COO)
                Enviar_Sangria = True
            Else
                ' A failed DARUMA call is passed to RetornoErro, and its Boolean result becomes
                ' this method's result. A non-1 return can therefore still be reported as success.
                ' Every DARUMA branch in this class follows the same pattern.
                If RetornoErro() Then
                    Enviar_Sangria = True
                Else
                    Enviar_Sangria = False
                End If
            End If

        ElseIf Impressora = "BEMATECH" Then

            iRetorno = Bematech_FI_Sangria(Valor)
            If iRetorno = 1 Then
                Enviar_Sangria = True
            Else
                Enviar_Sangria = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "EPSON" Then

            ' CDbl parses Valor with the current culture and raises InvalidCastException for an
            ' empty or non-numeric string. Under a pt-BR culture, 1234.5 is formatted as
            ' "1.234,50" before it reaches LpNumero.
            Valor = LpNumero(Format(CDbl(Valor), "##,##0.00"))

            iRetorno = EPSON_NaoFiscal_Sangria(Valor, 2)
            ' EPSON and DATAREGIS calls report success with 0, while the other brands use 1. Keep
            ' the per-branch test when adding or changing a brand.
            If iRetorno = 0 Then
                Enviar_Sangria = True
            Else
                Enviar_Sangria = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "DATAREGIS" Then

            ' The DATAREGIS withdrawal is built from three calls: a non-fiscal item, a cash
            ' payment, and the close of the document. Each step runs only when the previous one
            ' returned 0.
            iRetorno = DataRegis_EmiteItemNaoFiscal(CanalSerial, "01", "", Valor)
            If iRetorno = 0 Then
                iRetorno = DataRegis_PagaCupom(CanalSerial, "1", "DINHEIRO", "", Valor)
                If iRetorno = 0 Then
                    iRetorno = DataRegis_EncerraDocumento(CanalSerial, "", "")
                    If iRetorno = 0 Then
                        Enviar_Sangria = True
                    Else
                        Call RetornoErro()
                    End If
                Else
                    Call RetornoErro()
                End If
            Else
                Call RetornoErro()
            End If

        ElseIf Impressora = "SWEDA" Then

            iRetorno = ECF_Sangria(Valor)
            If iRetorno = 1 Then
                Enviar_Sangria = True
            Else
                Enviar_Sangria = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "ELGIN" Then


            iRetorno = Elgin_Sangria(Valor)
            If iRetorno = 1 Then
                Enviar_Sangria = True
            Else
                Enviar_Sangria = False
                Call RetornoErro()
            End If

        End If

    End Function

    ''' <summary>
    ''' Envia um suprimento para a caixa da impressora fiscal.
    ''' </summary>
    ''' <param name="Valor">[s/acento] Valor a acrescentar ao caixa.</param>
    ''' <param name="CodPagamento">[s/acento] Código da forma de pagamento recebida já cadastrada na impressora.</param>
    ''' <param name="Forma">[s/acento] Opcional: Nome da forma de pagamento recebida.</param>
    ''' <remarks>Comando que informa o acrescimo de um suprimento no caixa para registro. No cadastro de pagamentos do GO.PDV.ECF.exe, cadastre o código 5 [CINCO] como <i>Acrescimo Valor</i> na 1ªTela de cadastro, para ser utilizado neste comando.</remarks>
    ''' <example>
    ''' Digite o valor de suprimento.
    ''' <b>Param</b>.opgOperador.Envio2.txtX3.Text = InputBox("", "TalroLio")
    ''' If <b>Param</b>.Enviar_Suprimento("", "5", "") Then
    ''' MsgBox("Suprimento enviado com sucesso.")
    ''' End If
    ''' </example>
    Public Function Enviar_Suprimento(Optional ByVal Valor As String = "", Optional ByVal CodPagamento As String = "", Optional ByVal Forma As String = "") As Boolean Implements TalroLioECF.Enviar_Suprimento

        ' This is the same wait as in Enviar_Sangria, placed before the cash addition so that an
        ' operator refusal returns False without touching the printer.
        While Ligada() = False
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar o Suprimento.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio") = MsgBoxResult.No Then
                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Enviar_Suprimento = False
                Exit Function
            End If
            Tempo(2000)
        End While

        If Impressora = "DARUMA32" Then

            iRetorno = Daruma_FI_Suprimento(Valor, Forma)
            If iRetorno = 1 Then
                Enviar_Suprimento = True
            Else
                Enviar_Suprimento = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "DARUMA" Then

            iRetorno = iSuprimento_ECF_Daruma(Valor, Forma)
            If iRetorno = 1 Then
                ' This is the same six-character COO buffer as in Enviar_Sangria, filled after a
                ' successful cash addition.
                COO = Space(6)
                Call rInfoEstentida1_ECF_Daruma(COO)
                Enviar_Suprimento = True
            Else
                If RetornoErro() Then
                    Enviar_Suprimento = True
                Else
                    Enviar_Suprimento = False
                End If
            End If


        ElseIf Impressora = "BEMATECH" Then

            iRetorno = Bematech_FI_Suprimento(Valor, Forma)
            If iRetorno = 1 Then
                Enviar_Suprimento = True
            Else
                Enviar_Suprimento = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "EPSON" Then

            ' Valor defaults to an empty string here, which CDbl cannot convert, so EPSON callers
            ' must always pass an amount.
            Valor = LpNumero(Format(CDbl(Valor), "##,##0.00"))

            iRetorno = EPSON_NaoFiscal_Fundo_Troco(Valor, 2)
            If iRetorno = 0 Then
                Enviar_Suprimento = True
            Else
                Enviar_Suprimento = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "DATAREGIS" Then

            ' The result is first set to True and then replaced by the outcome of the payment
            ' step and of the closing call.
            iRetorno = DataRegis_EmiteItemNaoFiscal(CanalSerial, "01", "", Valor)
            If iRetorno = 0 Then
                Enviar_Suprimento = True
                iRetorno = DataRegis_PagaCupom(CanalSerial, CodPagamento, Forma, "", Valor)
                If iRetorno = 0 Then
                    iRetorno = DataRegis_EncerraDocumento(CanalSerial, "", "")
                    Enviar_Suprimento = (iRetorno = 0)
                    If iRetorno <> 0 Then Call RetornoErro()
                Else
                    Enviar_Suprimento = False
                    Call RetornoErro()
                End If
            Else
                Enviar_Suprimento = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "SWEDA" Then

            iRetorno = ECF_Suprimento(Valor, Forma)
            If iRetorno = 1 Then
                Enviar_Suprimento = True
            Else
                Enviar_Suprimento = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "ELGIN" Then

            iRetorno = Elgin_Suprimento(Valor, Forma)
            If iRetorno = 1 Then
                Enviar_Suprimento = True
            Else
                Enviar_Suprimento = False
                Call RetornoErro()
            End If

        End If

    End Function

    ''' <summary>
    ''' Envia o Total do Cupom para a tela do Cliente e Acrescimo ou Desconto ao Cupom, caso necessário.
    ''' </summary>
    ''' <param name="Desconto_Acrescimo">[s/acento] Desconto [D] ou Acrescimo [A] a ser adicionado ao cupom.</param>
    ''' <param name="Tipo_Desconto_Acrescimo">[s/acento] Valor , Sempre valor em R$ [$].</param>
    ''' <param name="Valor_Desconto_Acrescimo">[s/acento] Valor a ser acrescentado ou descontado.</param>
    ''' <param name="CodPagamento">[s/acento] Codigo da forma de pagamento.</param>
    ''' <param name="Pagamento">[s/acento] Forma de pagamento dada como recebido.</param>
    ''' <param name="Valor">[s/acento] Valor de Recebido.</param>
    ''' <remarks>Comando que informa o total do cupom para registro e envia o desconto ou acrescimo, caso exista para o cupom. Caso exista acrescimo ou desconto obrigatorio o código seguinte deve ser [DESCONTO=D] ou [ACRESCIMO=A], sempre acompanhado do valor ex: [0,00].</remarks>
    ''' <example>
    ''' If <b>Param</b>.Enviar_Total("", "", "", "", "", "") = False Then
    ''' Exit Sub
    ''' End If
    ''' </example>
    Public Function Enviar_Total(Optional ByVal Desconto_Acrescimo As String = "A", Optional ByVal Tipo_Desconto_Acrescimo As String = "$", Optional ByVal Valor_Desconto_Acrescimo As String = "0", Optional ByVal CodPagamento As String = "0", Optional ByVal Pagamento As String = "0", Optional ByVal Valor As String = "0") As Boolean Implements TalroLioECF.Enviar_Total

        Dim ind As Integer

        ' Totals the receipt and applies a discount or surcharge when one is given. It waits for
        ' the printer in the same way as Enviar_Sangria.
        While Ligada() = False
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes do Total do Cupom.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio") = MsgBoxResult.No Then
                MsgBox("Operação Cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Enviar_Total = False
                Exit Function
            End If
            Tempo(2000)
        End While

        If Impressora = "DARUMA32" Then

            iRetorno = Daruma_FI_IniciaFechamentoCupom(Desconto_Acrescimo, Tipo_Desconto_Acrescimo, Valor_Desconto_Acrescimo)
            If iRetorno = 1 Then
                Enviar_Total = True
            Else
                Enviar_Total = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "DARUMA" Then

            ' DARUMA takes the flag and the type as one argument. For example, "A" and "$" are
            ' sent as "A$", and "D" and "$" as "D$".
            iRetorno = iCFTotalizarCupom_ECF_Daruma(Desconto_Acrescimo + Tipo_Desconto_Acrescimo, Valor_Desconto_Acrescimo)
            If iRetorno = 1 Then
                Enviar_Total = True
            Else
                If RetornoErro() Then
                    Enviar_Total = True
                Else
                    Enviar_Total = False
                End If
            End If

        ElseIf Impressora = "BEMATECH" Then

            iRetorno = Bematech_FI_IniciaFechamentoCupom(Desconto_Acrescimo, Tipo_Desconto_Acrescimo, Valor_Desconto_Acrescimo)
            If iRetorno = 1 Then
                Enviar_Total = True
            Else
                Enviar_Total = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "EPSON" Then

            ' The amount gets the same two-decimal formatting as Valor in Enviar_Sangria, so an
            ' empty string raises InvalidCastException here as well.
            Valor_Desconto_Acrescimo = LpNumero(Format(CDbl(Valor_Desconto_Acrescimo), "##,##0.00"))

            ' For EPSON, nothing is sent when the amount is zero or less; a zero amount returns
            ' True and a negative one keeps the default of False.
            If CDbl(Valor_Desconto_Acrescimo) > 0 Then

                iRetorno = EPSON_Fiscal_Desconto_Acrescimo_Subtotal(Valor_Desconto_Acrescimo, 2, True, False)
                If iRetorno = 0 Then
                    Enviar_Total = True
                Else
                    Enviar_Total = False
                    Call RetornoErro()
                End If

            ElseIf CDbl(Valor_Desconto_Acrescimo) = 0 Then
                Enviar_Total = True
            End If

        ElseIf Impressora = "DATAREGIS" Then

            ' The same rule applies to DATAREGIS: with a zero amount no command is sent and the
            ' method returns True.
            If CDbl(Valor_Desconto_Acrescimo) > 0 Then

                ' DATAREGIS receives a discount as a negative surcharge, so "D" with "5" becomes
                ' -5. The Double is stored back into the String parameter before both calls below.
                If Desconto_Acrescimo = "D" Then
                    Valor_Desconto_Acrescimo = CDbl(Valor_Desconto_Acrescimo) * -1
                End If

                Call DLLG2_AdicionaParam(ind, "ValorAcrescimo", Valor_Desconto_Acrescimo, 6)
                iRetorno = DataRegis_AcresceSubtotal(CanalSerial, False, Valor_Desconto_Acrescimo, "")
                If iRetorno = 0 Then
                    Enviar_Total = True
                Else
                    Enviar_Total = False
                    Call RetornoErro()
                End If

            ElseIf CDbl(Valor_Desconto_Acrescimo) = 0 Then
                Enviar_Total = True
            End If

        ElseIf Impressora = "SWEDA" Then

            iRetorno = ECF_IniciaFechamentoCupom(Desconto_Acrescimo, Tipo_Desconto_Acrescimo, Valor_Desconto_Acrescimo)
            If iRetorno = 1 Then
                Enviar_Total = True
            Else
                Enviar_Total = False
                Call RetornoErro()
            End If

        ElseIf Impressora = "ELGIN" Then

            iRetorno = Elgin_IniciaFechamentoCupom(Desconto_Acrescimo, Tipo_Desconto_Acrescimo, Valor_Desconto_Acrescimo)
            If iRetorno = 1 Then
                Enviar_Total = True
            Else
                Enviar_Total = False
                Call RetornoErro()
            End If

        End If

    End Function

    ''' <summary>
    ''' Envia o comando para Emissão do Cupom Vinculado na impressora fiscal.
    ''' </summary>
    ''' <param name="Valor">s/acento Valor Total da Forma de Pagamento. O valor não pode conter este simbolo [R$].</param>
    ''' <param name="Cupom">s/acento Informe o Ultimo Número ECF a ser vinculado.</param>
    ''' <remarks>Se esta função retornar [False] significa que o comando não foi enviado corretamente.</remarks>
    ''' <example>
    ''' If <b>Param</b>.Enviar_Vinculado("50,00", "12345") = False Then
    ''' Exit Sub
    ''' End If
    ''' </example>
    Public Function Enviar_Vinculado(Optional ByVal CodPagamento As String = "", Optional ByVal Pagamento As String = "", Optional ByVal Valor As String = "", Optional ByVal Cupom As String = "") As Boolean Implements TalroLioECF.Enviar_Vinculado

        ' Unlike the withdrawal and addition methods, answering No here returns False without a
        ' cancellation message. Fechar_Gerencial and Fechar_Vinculado behave the same way.
        While Ligada() = False
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar a Abertura do Cupom Vinculado.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio") = MsgBoxResult.No Then
                Enviar_Vinculado = False
                Exit Function
            End If
            Tempo(2000)
        End While

        If Impressora = "DARUMA32" Then

            iRetorno = Daruma_FI_AbreComprovanteNaoFiscalVinculado(Pagamento, Valor, Cupom)
            If iRetorno = 1 Then
                Enviar_Vinculado = True
            Else
                ' Apart from DARUMA, a failed open in this method does not call RetornoErro; only
                ' the Boolean result shows the failure.
                Enviar_Vinculado = False
            End If

        ElseIf Impressora = "DARUMA" Then

            ' Each brand reads the payment from different parameters. DARUMA and the 32-bit
            ' DARUMA, BEMATECH, SWEDA and ELGIN use Pagamento with Valor and Cupom. EPSON uses
            ' CodPagamento and Valor. DATAREGIS uses CodPagamento, Cupom, Pagamento and Valor.
            iRetorno = iCCDAbrirSimplificado_ECF_Daruma(Pagamento, "01", Cupom, Valor)
            If iRetorno = 1 Then
                Enviar_Vinculado = True
            Else
                If RetornoErro() Then
                    Enviar_Vinculado = True
                Else
                    Enviar_Vinculado = False
                End If
            End If

        ElseIf Impressora = "BEMATECH" Then

            iRetorno = Bematech_FI_AbreComprovanteNaoFiscalVinculado(Pagamento, Valor, Cupom)
            If iRetorno = 1 Then
                Enviar_Vinculado = True
            Else
                Enviar_Vinculado = False
            End If

        ElseIf Impressora = "EPSON" Then

            Valor = LpNumero(Format(CDbl(Valor), "##,##0.00"))

            iRetorno = EPSON_NaoFiscal_Abrir_CCD(CodPagamento, Valor, 2, "1")
            If iRetorno = 0 Then
                Enviar_Vinculado = True
            Else
                Enviar_Vinculado = False
            End If

        ElseIf Impressora = "DATAREGIS" Then

            iRetorno = DataRegis_AbreCreditoDebito(CanalSerial, CodPagamento, Cupom, Pagamento, "01", "1", Valor)
            If iRetorno = 0 Then
                Enviar_Vinculado = True
            Else
                Enviar_Vinculado = False
            End If

        ElseIf Impressora = "SWEDA" Then

            iRetorno = ECF_AbreComprovanteNaoFiscalVinculadoMFD(Pagamento, Valor, Cupom, "", "", "")
            If iRetorno = 1 Then
                Enviar_Vinculado = True
            Else
                Enviar_Vinculado = False
            End If

        ElseIf Impressora = "ELGIN" Then

            iRetorno = Elgin_AbreComprovanteNaoFiscalVinculado(Pagamento, Valor, Cupom)
            If iRetorno = 1 Then
                Enviar_Vinculado = True
            Else
                Enviar_Vinculado = False
            End If

        End If

    End Function

    ''' <summary>
    ''' Retorna o estado da impressora / ST1 - ST2 - ST3
    ''' </summary>
    ''' <remarks>Retorna o estado da impressora.</remarks>
    ''' <example>
    ''' If <b>Param</b>.Estado() Then
    ''' Label1.Text = <b>Param</b>.ACK & <b>Param</b>.ST1 & <b>Param</b>.ST2 & <b>Param</b>.ST3
    ''' End If
    ''' </example>
    Public Function Estado() As Boolean Implements TalroLioECF.Estado

        ' The status fields are reset before each read so that values from an earlier call never
        ' remain. DARUMA and DATAREGIS leave all four at 0, DARUMA32 leaves ST3 at 0, and EPSON
        ' leaves all four at 0 and writes its status into Str_Informacao instead.
        ACK = 0
        ST1 = 0
        ST2 = 0
        ST3 = 0

        If Impressora = "DARUMA32" Then

            iRetorno = Daruma_FI_VerificaEstadoImpressora(ACK, ST1, ST2)

        ElseIf Impressora = "DARUMA" Then

        ElseIf Impressora = "BEMATECH" Then

            iRetorno = Bematech_FI_VerificaEstadoImpressoraMFD(ACK, ST1, ST2, ST3)

        ElseIf Impressora = "EPSON" Then

            ' Str_Informacao is set to 20 spaces as the buffer that EPSON_Obter_Estado_MFD writes
            ' into.
            Str_Informacao = Space(20)

            iRetorno = EPSON_Obter_Estado_MFD(Str_Informacao)

        ElseIf Impressora = "DATAREGIS" Then

        ElseIf Impressora = "SWEDA" Then

            iRetorno = ECF_VerificaEstadoImpressoraMFD(ACK, ST1, ST2, ST3)

        ElseIf Impressora = "ELGIN" Then

            iRetorno = Elgin_VerificaEstadoImpressoraMFD(ACK, ST1, ST2, ST3)

        End If

    End Function

    ''' <summary>
    ''' Finaliza o Relatorio Gerencial.
    ''' </summary>
    ''' <remarks>A ausencia deste comando quando um relatorio gerencial é iniciado, ira invalidar a tentativa do relatorio de ser impresso, a a emissão de <b>Cupons Fiscais até o encerramento da gaveta corrente.</b> Portanto, verifique o comando <i>Abrir_Gerencial</i>.</remarks>
    ''' <example>
    ''' Sub FechaGer()
    ''' While <b>Param</b>.ACK <> 6 Or <b>Param</b>.Retorno <> 1
    ''' <b>Param</b>.Fechar_Gerencial()
    ''' Loop
    ''' End Sub
    ''' </example>
    Public Function Fechar_Gerencial() As Boolean Implements TalroLioECF.Fechar_Gerencial

        ' Closes the management report. The wait runs before the close so that a printer that is
        ' off never receives a half-sent command from this method.
        While Ligada() = False
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar o Final do Comprovante Gerencial.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio") = MsgBoxResult.No Then
                Fechar_Gerencial = False
                Exit Function
            End If
            Tempo(2000)
        End While

        If Impressora = "DARUMA32" Then

            iRetorno = Daruma_FI_FechaRelatorioGerencial()
            If iRetorno = 1 Then
                Fechar_Gerencial = True
            Else
                Fechar_Gerencial = False
            End If

        ElseIf Impressora = "DARUMA" Then

            iRetorno = iRGFechar_ECF_Daruma()
            If iRetorno = 1 Then
                Fechar_Gerencial = True
            Else
                If RetornoErro() Then
                    Fechar_Gerencial = True
                Else
                    Fechar_Gerencial = False
                End If
            End If

        ElseIf Impressora = "BEMATECH" Then

            iRetorno = Bematech_FI_FechaRelatorioGerencial()
            If iRetorno = 1 Then
                Fechar_Gerencial = True
            Else
                Fechar_Gerencial = False
            End If

        ElseIf Impressora = "EPSON" Then

            iRetorno = EPSON_NaoFiscal_Fechar_Relatorio_Gerencial(True)
            If iRetorno = 0 Then
                Fechar_Gerencial = True
            Else
                Fechar_Gerencial = False
            End If

        ElseIf Impressora = "DATAREGIS" Then

            ' DATAREGIS closes management receipts, linked receipts and the withdrawal document
            ' with the same DataRegis_EncerraDocumento call.
            iRetorno = DataRegis_EncerraDocumento(CanalSerial, "", "")
            If iRetorno = 0 Then
                Fechar_Gerencial = True
            Else
                Fechar_Gerencial = False
            End If

        ElseIf Impressora = "SWEDA" Then

            iRetorno = ECF_FechaRelatorioGerencial()
            If iRetorno = 1 Then
                Fechar_Gerencial = True
            Else
                Fechar_Gerencial = False
            End If

        ElseIf Impressora = "ELGIN" Then

            iRetorno = Elgin_FechaRelatorioGerencial()
            If iRetorno = 1 Then
                Fechar_Gerencial = True
            Else
                Fechar_Gerencial = False
            End If

        End If

    End Function

    ''' <summary>
    ''' Finaliza o Relatorio Fiscal Vinculado.
    ''' </summary>
    ''' <remarks>Este comando precisa ser enviado sempre para a imprssora com o texto [FECHA_VINCULADO].
    ''' Sempre envie o comando existente neste item do menu de cadastro de impressora.
    ''' </remarks>
    ''' <example>
    ''' Sub FechaVinculado()
    ''' If <b>Param</b>.ACK = 6 Or <b>Param</b>.Retorno = 1 Then Exit Sub
    ''' <b>Param</b>.Fechar_Vinculado()
    ''' End Sub
    ''' </example>
    Public Function Fechar_Vinculado() As Boolean Implements TalroLioECF.Fechar_Vinculado

        ' Closes the linked receipt. The per-brand result rules differ below, so a True result
        ' does not always mean the printer accepted the command.
        While Ligada() = False
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar o Final do Comprovante Vinculado.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio") = MsgBoxResult.No Then
                Fechar_Vinculado = False
                Exit Function
            End If
            Tempo(2000)
        End While

        If Impressora = "DARUMA32" Then

            iRetorno = Daruma_FI_FechaComprovanteNaoFiscalVinculado()
            If iRetorno = 1 Then
                Fechar_Vinculado = True
            Else
                Fechar_Vinculado = False
            End If

        ElseIf Impressora = "DARUMA" Then

            iRetorno = iCCDFechar_ECF_Daruma()
            If iRetorno = 1 Then
                Fechar_Vinculado = True
            Else
                If RetornoErro() Then
                    Fechar_Vinculado = True
                Else
                    Fechar_Vinculado = False
                End If
            End If

        ElseIf Impressora = "BEMATECH" Then

            iRetorno = Bematech_FI_FechaComprovanteNaoFiscalVinculado()
            ' On failure, RetornoErro runs first and then Papel decides the result, so a failed
            ' close is reported as success when Papel is True.
            If iRetorno <> 1 Then
                Call RetornoErro()
                If Papel = False Then
                    Fechar_Vinculado = False
                Else
                    Fechar_Vinculado = True
                End If
            Else
                Fechar_Vinculado = True
            End If

        ElseIf Impressora = "EPSON" Then

            iRetorno = EPSON_NaoFiscal_Fechar_CCD(True)
            If iRetorno = 0 Then
                Fechar_Vinculado = True
            Else
                Fechar_Vinculado = False
            End If

        ElseIf Impressora = "DATAREGIS" Then

            iRetorno = DataRegis_EncerraDocumento(CanalSerial, "", "")
            If iRetorno = 0 Then
                Fechar_Vinculado = True
            Else
                Fechar_Vinculado = False
            End If

        ElseIf Impressora = "SWEDA" Then

            iRetorno = ECF_FechaComprovanteNaoFiscalVinculado()
            ' SWEDA and ELGIN report True whatever the close command returns, so callers cannot
            ' detect a failed close from this result.
            If iRetorno = 0 Then
                Fechar_Vinculado = True
            Else
                Fechar_Vinculado = True
            End If

        ElseIf Impressora = "ELGIN" Then

            iRetorno = Elgin_FechaComprovanteNaoFiscalVinculado()
            If iRetorno = 0 Then
                Fechar_Vinculado = True
            Else
                Fechar_Vinculado = True
            End If

        End If

    End Function

    ''' <summary>
    ''' Envia o comando de Abertura de Gaveta.
    ''' </summary>
    ''' <remarks>Comando que envia comando de abertura de gaveta.</remarks>
    ''' <example>
    ''' <b>Param</b>.Gaveta()
    ''' </example>
    Public Function Gaveta() As Boolean Implements TalroLioECF.Gaveta

        ' The drawer is driven only when Registro returns a non-empty value for "Gaveta";
        ' otherwise no command is sent to any brand.
        If Registro("Gaveta", "", "Cupom", False) <> "" Then

            If Impressora = "DARUMA32" Then

                iRetorno = Daruma_FI_AcionaGaveta()

            ElseIf Impressora = "DARUMA" Then

                iRetorno = eAbrirGaveta_ECF_Daruma()

            ElseIf Impressora = "BEMATECH" Then

                iRetorno = Bematech_FI_AcionaGaveta()

            ElseIf Impressora = "EPSON" Then
                iRetorno = EPSON_Impressora_Abrir_Gaveta()
            ElseIf Impressora = "DATAREGIS" Then
                iRetorno = DataRegis_AbreGaveta(CanalSerial, "200")
            ElseIf Impressora = "SWEDA" Then
                iRetorno = ECF_AcionaGaveta()
            ElseIf Impressora = "ELGIN" Then
                iRetorno = Elgin_AcionaGaveta()
            End If

            Gaveta = Retorno_OK()

        End If

    End Function

End Class
