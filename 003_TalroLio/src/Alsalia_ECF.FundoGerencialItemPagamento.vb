' Sends the cash-fund, managerial-report opening, item-sale and payment commands to a fiscal
' printer, picking the vendor library from the text in Impressora; any value matching no branch
' falls through, so the function returns its default False. Every method first loops while
' Ligada() returns False: it asks the user to retry, pauses with Tempo(2000) between checks, and
' returns False when the answer is No. Each driver call stores its code in the shared field
' MdlDarumaFR.iRetorno, where 1 means success for most brands but 0 for EPSON and DATAREGIS. Every
' successful item sale is followed by Consultar_Item and then Consultar_SubTotal. In several
' DARUMA and BEMATECH branches a failed call still counts as success, depending on what
' RetornoErro returns or on Papel.
Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao
    Implements TalroLioECF

    ''' <summary>
    ''' Holds the retry answer from Enviar_Fundo, which compares it with 7, the numeric value of
    ''' MsgBoxResult.No.
    ''' </summary>
    Public Resp As String

    ''' <summary>
    ''' Valor and Pagamento go straight to the DARUMA32, BEMATECH, SWEDA and ELGIN drivers, and
    ''' EPSON gets a reformatted Valor. DARUMA and DATAREGIS send nothing and report False.
    ''' </summary>
    Public Function Enviar_Fundo(Optional ByVal Valor As String = "", Optional ByVal CodPagamento As String = "", Optional ByVal Pagamento As String = "") As Boolean Implements TalroLioECF.Enviar_Fundo

        ' The printer is checked again after every Yes answer, so this loop only ends when
        ' Ligada() returns True or the user cancels.
        While Ligada() = False

            Resp = MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar o Fundo de Caixa.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio")

            ' A No answer shows a cancel message and aborts before any command reaches the
            ' printer.
            If Resp = 7 Then

                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Return False

            Else

                ' Waits before Ligada() is called again so the printer has time to come online.
                Tempo(2000)

            End If

        End While

        If Impressora = "DARUMA32" Then

            MdlDarumaFR.iRetorno = Daruma_FI_FundoCaixa(Valor, Pagamento)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                ' Assigning to the function name sets the return value, so after RetornoDaruma
                ' runs the method ends and returns False.
                Enviar_Fundo = False

                RetornoDaruma()

            End If

        ElseIf Impressora = "DARUMA" Then


            ' This brand is accepted but nothing is sent, so callers always get False here.
            Return False

        ElseIf Impressora = "BEMATECH" Then

            MdlDarumaFR.iRetorno = Bematech_FI_AberturaDoDia(Valor, Pagamento)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                Enviar_Fundo = False

                RetornoErro()

            End If

        ElseIf Impressora = "EPSON" Then

            ' CDbl throws on an empty or non-numeric Valor, so the default "" fails here. The text
            ' is parsed in the current culture and then formatted with two decimals, e.g. 1234.5
            ' becomes "1,234.50" with US separators, before being passed through LpNumero.
            Dim Valor1 As String = LpNumero(Format(CDbl(Valor), "##,##0.00"))

            ' Unlike most drivers here, this EPSON call signals success with 0.
            MdlDarumaFR.iRetorno = EPSON_NaoFiscal_Fundo_Troco(Valor1, 2)

            If MdlDarumaFR.iRetorno = 0 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 0 Then

                Enviar_Fundo = False

                RetornoEpson()

            End If

            '*=+B+= ECF - DataRegis
        ElseIf Impressora = "DATAREGIS" Then

            ' The DATAREGIS branch sends nothing for the cash fund and returns False.
            Return False

        ElseIf Impressora = "SWEDA" Then

            MdlDarumaFR.iRetorno = MdlSweda.ECF_AberturaDoDia(Valor, Pagamento)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                Enviar_Fundo = False

                RetornoErro()

            End If

        ElseIf Impressora = "ELGIN" Then

            MdlDarumaFR.iRetorno = Elgin_AberturaDoDia(Valor, Pagamento)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                Enviar_Fundo = False

                RetornoErro()

            End If
            '*=+E+=

        End If

    End Function

    ''' <summary>
    ''' The result depends only on the driver code. In the DARUMA branch a failure becomes success
    ''' when RetornoErro returns True; the other branches report no error detail.
    ''' </summary>
    Public Function Enviar_Gerencial() As Boolean Implements TalroLioECF.Enviar_Gerencial

        While Ligada() = False

            ' Compares with MsgBoxResult.No directly, and unlike the other methods shows no cancel
            ' message before returning False.
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar a Abertura do Relatório Gerencial.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then

                Return False

            Else

                Tempo(2000)

            End If

        End While

        If Impressora = "DARUMA32" Then

            MdlDarumaFR.iRetorno = Daruma_FI_AbreRelatorioGerencial()

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                Return False

            End If

        ElseIf Impressora = "DARUMA" Then

            ' The DARUMA call takes no arguments and also reports success with 1.
            MdlDarumaFR.iRetorno = MdlDarumaFR.iRGAbrirPadrao_ECF_Daruma()

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                ' RetornoErro's own Boolean result decides the outcome, so an error it treats as
                ' recoverable still reports the report as opened.
                If RetornoErro() = True Then

                    Return True

                Else

                    Return False

                End If

            End If

        ElseIf Impressora = "BEMATECH" Then

            ' The same Modelo text "1" is passed to the BEMATECH, EPSON, SWEDA and ELGIN
            ' report-opening calls.
            Dim Modelo As String = "1"

            MdlDarumaFR.iRetorno = Bematech_FI_AbreRelatorioGerencialMFD(Modelo)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                Return False

            End If

        ElseIf Impressora = "EPSON" Then

            Dim Modelo As String = "1"

            MdlDarumaFR.iRetorno = EPSON_NaoFiscal_Abrir_Relatorio_Gerencial(Modelo)

            If MdlDarumaFR.iRetorno = 0 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 0 Then

                Return False

            End If

        ElseIf Impressora = "DATAREGIS" Then

            ' DATAREGIS calls need the serial channel held in CanalSerial, and 0 is its success
            ' code.
            MdlDarumaFR.iRetorno = DataRegis_AbreGerencial(CanalSerial, "0", "")

            If MdlDarumaFR.iRetorno = 0 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 0 Then

                Return False

            End If

            '*=+B+= ECF - Sweda
        ElseIf Impressora = "SWEDA" Then

            Dim Modelo As String = "1"

            MdlDarumaFR.iRetorno = MdlSweda.ECF_AbreRelatorioGerencialMFD(Modelo)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                Return False

            End If

        ElseIf Impressora = "ELGIN" Then

            Dim Modelo As String = "1"

            MdlDarumaFR.iRetorno = Elgin_AbreRelatorioGerencialMFD(Modelo)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                Return False

            End If
            '*=+E+=

        End If

    End Function

    ''' <summary>
    ''' Quantidade and Valor are formatted with three decimals for every brand. TpDesconto selects
    ''' how the discount is sent: D$ and D% send Desconto as given, A$ and A% send it negated in the
    ''' DARUMA32 and BEMATECH branches, and any other value is treated as an amount with no special
    ''' code.
    ''' </summary>
    Public Function Enviar_Item(Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "", Optional ByVal Unidade As String = "UND", Optional ByVal Aliquota As String = "", Optional ByVal Quantidade As Double = 0, Optional ByVal Valor As String = "0", Optional ByVal Desconto As Double = 0, Optional ByVal TpDesconto As String = "$") As Boolean Implements TalroLioECF.Enviar_Item

        ' A No answer shows a cancel message and returns False before any item data is built.
        While Ligada() = False

            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar o item do Cupom Fiscal.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then

                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Return False

            Else

                Tempo(2000)

            End If

        End While

        ' These locals are reused across branches with different meanings, so read each call by
        ' argument position rather than by variable name.
        Dim Und As String
        Dim nPorcento As String
        Dim Q As String
        Dim VrUnit As String
        Dim Forma As String
        Dim Desc As String
        Dim VrDesc As String

        If Impressora = "DARUMA32" Then

            ' The unit is cut to its first two characters and registered with the driver before
            ' the item is sold. Mid returns the whole string when it is shorter.
            Und = Mid(Unidade, 1, 2)

            Daruma_FI_UsaUnidadeMedida(Und)

            If TpDesconto = "D$" Then

                ' Descricao is cut to 29 characters, e.g. a 40-character name keeps only its first
                ' 29.
                Descricao = Mid(Descricao, 1, 29)
                Forma = "F"
                Q = Format(Quantidade, "##,##0.000")

                Dim Casas = DecimalQde

                VrUnit = Format(CDbl(Valor), "##,##0.000")

                Desc = "$"
                VrDesc = Format(Desconto, "##,##0.00")

                ' Argument order is code, description, rate, "F", quantity, Casas, unit price,
                ' discount sign, discount. Casas comes from DecimalQde.
                MdlDarumaFR.iRetorno = Daruma_FI_VendeItem(Codigo, Descricao, Aliquota, Forma, Q, Casas, VrUnit, Desc, VrDesc)

            ElseIf TpDesconto = "D%" Then

                Desc = Mid(Descricao, 1, 29)
                Forma = "F"
                ' From here the names are swapped: VrUnit holds the quantity and Q holds the
                ' price. They are passed in swapped positions too, so the fifth argument is still
                ' the quantity and the seventh the price.
                VrUnit = Format(Quantidade, "##,##0.000")

                Dim Casas = DecimalQde

                Q = Format(CDbl(Valor), "##,##0.000")

                nPorcento = "%"
                VrDesc = Format(Desconto, "##,##0.00")

                MdlDarumaFR.iRetorno = Daruma_FI_VendeItem(Codigo, Desc, Aliquota, Forma, VrUnit, Casas, Q, nPorcento, VrDesc)

            ElseIf TpDesconto = "A$" Then

                Desc = Mid(Descricao, 1, 29)
                Forma = "F"
                VrUnit = Format(Quantidade, "##,##0.000")

                Dim Casas = DecimalQde

                Q = Format(CDbl(Valor), "##,##0.000")

                nPorcento = "$"
                ' Negating turns the amount into a negative value, e.g. Desconto 1.5 becomes
                ' "-1.50" with two decimals.
                VrDesc = Format(Desconto * -1, "##,##0.00")

                MdlDarumaFR.iRetorno = Daruma_FI_VendeItem(Codigo, Desc, Aliquota, Forma, VrUnit, Casas, Q, nPorcento, VrDesc)

            ElseIf TpDesconto = "A%" Then

                Desc = Mid(Descricao, 1, 29)
                Forma = "F"
                VrUnit = Format(Quantidade, "##,##0.000")

                Dim Casas = DecimalQde

                Q = Format(CDbl(Valor), "##,##0.000")
                nPorcento = "%"
                ' The A% branch uses the "%" sign with a negated value, e.g. 10 becomes "-10.00".
                VrDesc = Format(Desconto * -1, "##,##0.00")

                MdlDarumaFR.iRetorno = Daruma_FI_VendeItem(Codigo, Desc, Aliquota, Forma, VrUnit, Casas, Q, nPorcento, VrDesc)

            Else

                ' With no recognised TpDesconto the item is still sold with the "$" sign and
                ' Desconto unchanged, which is 0 by default.
                Desc = Mid(Descricao, 1, 29)
                Forma = "F"
                VrUnit = Format(Quantidade, "##,##0.000")

                Dim Casas = DecimalQde

                Q = Format(CDbl(Valor), "##,##0.000")
                nPorcento = "$"
                VrDesc = Format(Desconto, "##,##0.00")

                MdlDarumaFR.iRetorno = Daruma_FI_VendeItem(Codigo, Desc, Aliquota, Forma, VrUnit, Casas, Q, nPorcento, VrDesc)

            End If

            ' On success the item and subtotal are queried right after the sale; this order
            ' repeats in every brand below.
            If MdlDarumaFR.iRetorno = 1 Then

                Consultar_Item()
                Consultar_SubTotal()

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then


                RetornoErro()

                Return False

            End If

        ElseIf Impressora = "DARUMA" Then

            ' In the DARUMA protocol the discount type travels as its own text argument ("D$",
            ' "D%", "A$" or "A%") instead of a sign plus negated value. The code is cut to 14, the
            ' unit to 3 and the description to 233 characters.
            If TpDesconto = "D$" Then

                nPorcento = Format(Quantidade, "##,##0.000")
                VrUnit = Format(CDbl(Valor), "##,##0.000")
                Forma = "D$"
                Desc = Format(Desconto, "##,##0.00")
                Codigo = Mid(Codigo, 1, 14)
                Und = Mid(Unidade, 1, 3)
                Descricao = Mid(Descricao, 1, 233)

                ' Argument order is rate, quantity, unit price, discount type, discount, code,
                ' unit, description. The D$ branch holds these in differently named variables than
                ' the branches below.
                MdlDarumaFR.iRetorno = iCFVender_ECF_Daruma(Aliquota, nPorcento, VrUnit, Forma, Desc, Codigo, Und, Descricao)

            ElseIf TpDesconto = "D%" Then

                Q = Format(Quantidade, "##,##0.000")
                nPorcento = Format(CDbl(Valor), "##,##0.000")
                VrUnit = "D%"
                Desc = Format(Desconto, "##,##0.00")
                Codigo = Mid(Codigo, 1, 14)
                Und = Mid(Unidade, 1, 3)
                ' Unidade is reused to carry the truncated description. It is the last argument,
                ' after the three-character Und.
                Unidade = Mid(Descricao, 1, 233)

                MdlDarumaFR.iRetorno = iCFVender_ECF_Daruma(Aliquota, Q, nPorcento, VrUnit, Desc, Codigo, Und, Unidade)

            ElseIf TpDesconto = "A$" Then

                Q = Format(Quantidade, "##,##0.000")
                nPorcento = Format(CDbl(Valor), "##,##0.000")
                VrUnit = "A$"
                Desc = Format(Desconto, "##,##0.00")
                Codigo = Mid(Codigo, 1, 14)
                Und = Mid(Unidade, 1, 3)
                Unidade = Mid(Descricao, 1, 233)

                MdlDarumaFR.iRetorno = iCFVender_ECF_Daruma(Aliquota, Q, nPorcento, VrUnit, Desc, Codigo, Und, Unidade)

            ElseIf TpDesconto = "A%" Then

                Q = Format(Quantidade, "##,##0.000")
                nPorcento = Format(CDbl(Valor), "##,##0.000")
                VrUnit = "A%"
                Desc = Format(Desconto, "##,##0.00")
                Codigo = Mid(Codigo, 1, 14)
                Und = Mid(Unidade, 1, 3)
                Unidade = Mid(Descricao, 1, 233)

                MdlDarumaFR.iRetorno = iCFVender_ECF_Daruma(Aliquota, Q, nPorcento, VrUnit, Desc, Codigo, Und, Unidade)

            Else

                Q = Format(Quantidade, "##,##0.000")
                nPorcento = Format(CDbl(Valor), "##,##0.000")
                Codigo = Mid(Codigo, 1, 14)
                Und = Mid(Unidade, 1, 3)
                Unidade = Mid(Descricao, 1, 233)

                ' Without a discount type a separate call that takes no discount arguments is
                ' used.
                MdlDarumaFR.iRetorno = iCFVenderSemDesc_ECF_Daruma(Aliquota, Q, nPorcento, Codigo, Und, Unidade)

            End If

            If MdlDarumaFR.iRetorno = 1 Then

                Consultar_Item()
                Consultar_SubTotal()

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                ' As in the report opening, a failure that RetornoErro reports as True is handled
                ' like a sale: item and subtotal are queried and True is returned.
                Dim E As Boolean = RetornoErro()

                If E = True Then

                    Consultar_Item()
                    Consultar_SubTotal()

                    Return True

                Else

                    Return False

                End If

            End If

        ElseIf Impressora = "BEMATECH" Then

            ' Bematech gets the two-character unit through a separate call. After that, Und is
            ' reused for the 29-character description in the sale.
            Und = Mid(Unidade, 1, 2)

            Bematech_FI_UsaUnidadeMedida(Und)

            If TpDesconto = "D$" Then

                Und = Mid(Descricao, 1, 29)
                Forma = "F"
                Q = Format(Quantidade, "##,##0.000")

                Dim Casas = DecimalQde

                VrUnit = Format(CDbl(Valor), "##,##0.000")
                ' Desc carries only the sign, "$" for an amount or "%" for a percentage, and
                ' VrDesc carries the value.
                Desc = "$"
                VrDesc = Format(Desconto, "##,##0.00")

                MdlDarumaFR.iRetorno = Bematech_FI_VendeItem(Codigo, Und, Aliquota, Forma, Q, Casas, VrUnit, Desc, VrDesc)

            ElseIf TpDesconto = "D%" Then

                Und = Mid(Descricao, 1, 29)
                Forma = "F"
                Q = Format(Quantidade, "##,##0.000")

                Dim Casas = DecimalQde

                VrUnit = Format(CDbl(Valor), "##,##0.000")
                Desc = "%"
                VrDesc = Format(Desconto, "##,##0.00")

                MdlDarumaFR.iRetorno = Bematech_FI_VendeItem(Codigo, Und, Aliquota, Forma, Q, Casas, VrUnit, Desc, VrDesc)

            ElseIf TpDesconto = "A$" Then

                Und = Mid(Descricao, 1, 29)
                Forma = "F"
                Q = Format(Quantidade, "##,##0.000")

                Dim Casas = DecimalQde

                VrUnit = Format(CDbl(Valor), "##,##0.000")
                Desc = "$"
                ' As in DARUMA32, the A$ and A% forms send the negated discount, e.g. 2 becomes
                ' "-2.00".
                VrDesc = Format(Desconto * -1, "##,##0.00")

                MdlDarumaFR.iRetorno = Bematech_FI_VendeItem(Codigo, Und, Aliquota, Forma, Q, Casas, VrUnit, Desc, VrDesc)

            ElseIf TpDesconto = "A%" Then

                Und = Mid(Descricao, 1, 29)
                Forma = "F"
                Q = Format(Quantidade, "##,##0.000")

                Dim Casas = DecimalQde

                VrUnit = Format(CDbl(Valor), "##,##0.000")
                Desc = "%"
                VrDesc = Format(Desconto * -1, "##,##0.00")

                MdlDarumaFR.iRetorno = Bematech_FI_VendeItem(Codigo, Und, Aliquota, Forma, Q, Casas, VrUnit, Desc, VrDesc)

            Else

                Und = Mid(Descricao, 1, 29)
                Forma = "F"
                Q = Format(Quantidade, "##,##0.000")

                Dim Casas = DecimalQde

                VrUnit = Format(CDbl(Valor), "##,##0.000")
                Desc = "$"
                VrDesc = Format(Desconto, "##,##0.00")

                MdlDarumaFR.iRetorno = Bematech_FI_VendeItem(Codigo, Und, Aliquota, Forma, Q, Casas, VrUnit, Desc, VrDesc)

            End If

            If MdlDarumaFR.iRetorno = 1 Then

                Consultar_Item()
                Consultar_SubTotal()

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then


                ' After RetornoErro, the Papel value decides the result. When Papel is False the
                ' sale is reported as failed; otherwise item and subtotal are queried and True is
                ' returned.
                RetornoErro()

                If Papel = False Then

                    Return False

                Else

                    Consultar_Item()
                    Consultar_SubTotal()

                    Return True

                End If

            End If

        ElseIf Impressora = "EPSON" Then

            ' EPSON takes no discount arguments here, so TpDesconto and Desconto are ignored.
            ' Quantity and price are formatted with three decimals and passed through LpNumero.
            Und = Mid(Descricao, 1, 29)
            Q = LpNumero(Format(Quantidade, "##,##0.000"))

            ' Casas is fixed at 3 here instead of coming from DecimalQde.
            Dim Casas = 3

            VrUnit = LpNumero(Format(CDbl(Valor), "##,##0.000"))

            ' Unidade is passed untruncated, and EPSON reports success with 0.
            MdlDarumaFR.iRetorno = EPSON_Fiscal_Vender_Item(Codigo, Und, Q, Casas, Unidade, VrUnit, 3, Aliquota, 1)


            If MdlDarumaFR.iRetorno = 0 Then

                Consultar_Item()
                Consultar_SubTotal()

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 0 Then


                RetornoErro()

                Return False

            End If

        ElseIf Impressora = "DATAREGIS" Then

            ' DATAREGIS gets the full description and unit with price before quantity. No discount
            ' is sent, and 0 means success.
            MdlDarumaFR.iRetorno = DataRegis_VendeItem(CanalSerial, "", Aliquota, "", Codigo, "", Descricao, "", Format(CDbl(Valor), "##,##0.000"), Format(Quantidade, "##,##0.000"), Unidade)

            If MdlDarumaFR.iRetorno = 0 Then

                Consultar_Item()
                Consultar_SubTotal()

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 0 Then

                RetornoErro()

                Return False

            End If
            '*=+B+= ECF - Sweda
        ElseIf Impressora = "SWEDA" Then

            ' SWEDA and ELGIN get TpDesconto unchanged, so the discount type codes go to the
            ' driver as given.
            Und = Mid(Descricao, 1, 29)
            Forma = "F"
            Q = Format(Quantidade, "##,##0.000")

            Dim Casas = DecimalQde

            VrUnit = Format(CDbl(Valor), "##,##0.000")
            ' The discount is formatted with three decimals here, e.g. 1.5 becomes "1.500", while
            ' other brands use two.
            Dim DescontoAux As String = Format(Desconto, "##,##0.000")

            MdlDarumaFR.iRetorno = MdlSweda.ECF_VendeItem(Codigo, Und, Aliquota, Forma, Q, Casas, VrUnit, TpDesconto, DescontoAux)

            If MdlDarumaFR.iRetorno = 1 Then

                Consultar_Item()
                Consultar_SubTotal()

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                RetornoErro()

                Return False

            End If

        ElseIf Impressora = "ELGIN" Then

            Und = Mid(Descricao, 1, 29)
            Forma = "F"
            Q = Format(Quantidade, "##,##0.000")

            Dim Casas = DecimalQde

            VrUnit = Format(CDbl(Valor), "##,##0.000")
            Dim DescontoAux As String = Format(Desconto, "##,##0.000")

            MdlDarumaFR.iRetorno = Elgin_VendeItem(Codigo, Und, Aliquota, Forma, Q, Casas, VrUnit, TpDesconto, DescontoAux)

            If MdlDarumaFR.iRetorno = 1 Then

                Consultar_Item()
                Consultar_SubTotal()

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                RetornoErro()

                Return False

            End If
            '*=+E+=

        End If

    End Function

    ''' <summary>
    ''' Pagamento is the payment name used by most drivers, while EPSON uses only CodPagamento and
    ''' DATAREGIS sends both. Valor is sent as text, reformatted only for EPSON and DATAREGIS.
    ''' </summary>
    Public Function Enviar_Pagamento(ByVal CodPagamento As String, ByVal Pagamento As String, ByVal Valor As String) As Boolean Implements TalroLioECF.Enviar_Pagamento

        ' A No answer shows a cancel message and returns False without registering the payment.
        While Ligada() = False

            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar a Forma de Pagamento.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then

                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Return False

            Else

                Tempo(2000)

            End If

        End While

        If Impressora = "DARUMA32" Then

            ' The payment name and amount text go to the driver unchanged. 1 means success.
            MdlDarumaFR.iRetorno = Daruma_FI_EfetuaFormaPagamento(Pagamento, Valor)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                RetornoErro()

                Return False

            End If

        ElseIf Impressora = "DARUMA" Then

            Dim BlnAux As String = ""
            'Não utiliza AcrescDecrePorcento

            MdlDarumaFR.iRetorno = iCFEfetuarPagamento_ECF_Daruma(Pagamento, Valor, BlnAux)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                ' A failure that RetornoErro returns True for is reported to the caller as a
                ' registered payment.
                If RetornoErro() = True Then

                    Return True

                Else

                    Return False

                End If

            End If

        ElseIf Impressora = "BEMATECH" Then

            MdlDarumaFR.iRetorno = Bematech_FI_EfetuaFormaPagamento(Pagamento, Valor)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then


                RetornoErro()

                ' As in Enviar_Item, Papel read after RetornoErro decides between False and True.
                If Papel = False Then

                    Return False

                Else

                    Return True

                End If

            End If

        ElseIf Impressora = "EPSON" Then

            ' Valor is parsed with CDbl and formatted with two decimals before LpNumero, so a
            ' non-numeric amount throws here.
            Dim Valor1 As String = LpNumero(Format(CDbl(Valor), "##,##0.00"))

            Dim Tipo = 2

            Dim Agrupamento As String = ""
            Dim Estorno As String = ""

            ' EPSON identifies the payment by CodPagamento and sends empty grouping and reversal
            ' texts. 0 means success.
            MdlDarumaFR.iRetorno = EPSON_Fiscal_Pagamento(CodPagamento, Valor1, Tipo, Agrupamento, Estorno)

            If MdlDarumaFR.iRetorno = 0 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 0 Then

                RetornoErro()

                Return False

            End If

        ElseIf Impressora = "DATAREGIS" Then


            ' Every period is removed from Valor, e.g. "12.50" becomes "1250", so the amount
            ' reaches DATAREGIS without a separator.
            MdlDarumaFR.iRetorno = DataRegis_PagaCupom(CanalSerial, CodPagamento, Pagamento, "", Replace(Valor, ".", ""))

            If MdlDarumaFR.iRetorno = 0 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 0 Then

                RetornoErro()

                Return False

            End If
            '*=+B+= ECF - Sweda
        ElseIf Impressora = "SWEDA" Then

            ' SWEDA and ELGIN take the payment name and unformatted amount, like DARUMA32, and
            ' report success with 1.
            MdlDarumaFR.iRetorno = MdlSweda.ECF_EfetuaFormaPagamento(Pagamento, Valor)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                RetornoErro()

                Return False

            End If

        ElseIf Impressora = "ELGIN" Then

            MdlDarumaFR.iRetorno = Elgin_EfetuaFormaPagamento(Pagamento, Valor)

            If MdlDarumaFR.iRetorno = 1 Then

                Return True

            ElseIf MdlDarumaFR.iRetorno <> 1 Then

                RetornoErro()

                Return False

            End If
            '*=+E+=

        End If

    End Function
End Class
