' Implements the fiscal-printer operations of TalroLioECF: cancelling a receipt, an item or a
' linked non-fiscal voucher, and reading the tax-rate table, receipt counters, grand total, last
' item number and subtotal. Each method branches on the shared Impressora string and calls that
' driver's own routine, keeping the driver's status code in the shared iRetorno. Drivers do not
' agree on success: most branches test for 1, others for 0. On failure the methods call
' RetornoErro or a driver-specific error routine, and some branches still report success when
' RetornoErro returns True or the Papel flag is set. The query methods also copy their results
' into shared fields (COO, CCF, GDT, Item, SubTotal), and Cancelar_Item calls Consultar_SubTotal
' so SubTotal follows every cancellation.
Option Explicit On

Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao
    Implements TalroLioECF

#Region "Fiscal"

    '####################################################################
    'Nome: Cancelar_Gerencial
    'Função: Cancela todos os itens do cupom aberto e aborta o cupom.
    'Retorno: Cancelar_Gerencial (Boolean)
    '####################################################################
    Public Function Cancelar_Gerencial() As Boolean Implements TalroLioECF.Cancelar_Gerencial
        ' The operator is asked to retry for as long as Ligada() reports the printer off.
        ' Answering No shows a notice and returns False before any cancel command is sent, so
        ' nothing is sent to a printer that is off.
        While Not Ligada()
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & _
                                    "Momento: " & _
                                    "Antes de enviar o Cancelamento do Cupom Gerencial.", _
                                    MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then
                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Return False
            End If
            ' After a Yes, the loop waits with Tempo(2000) before it checks Ligada() again, so it
            ' does not poll in a tight loop.
            Call Tempo(2000)
        End While

        ' Only the branch matching Impressora runs. If the value matches none of them, no command
        ' is sent and the Boolean function returns its default False.
        If Impressora = "DARUMA32" Then
            iRetorno = Daruma_FI_CancelaCupom()
            If iRetorno = 1 Then
                Return True
            Else
                Call RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DARUMA" Then
            ' In this branch a failed call can still count as success: the result of RetornoErro
            ' decides what is returned.
            iRetorno = iCFCancelar_ECF_Daruma()
            If iRetorno = 1 Then
                Return True
            Else
                If RetornoErro() Then
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_CancelaCupom()
            If iRetorno = 1 Then
                Return True
            Else
                Call RetornoErro()
                Return False
            End If
        ElseIf Impressora = "EPSON" Then
            iRetorno = EPSON_Fiscal_Cancelar_Cupom()
            ' This driver signals success with 0, not 1, so this test is reversed compared with
            ' the branches above.
            If iRetorno = 0 Then
                Return True
            Else
                Call RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DATAREGIS" Then
            ' This driver is addressed through the shared CanalSerial channel, and it also reports
            ' success as 0.
            iRetorno = DataRegis_CancelaCupom(CanalSerial, "")
            If iRetorno = 0 Then
                Return True
            Else
                Call RetornoErro()
                Return False
            End If
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_CancelaCupom
            If iRetorno = 1 Then
                Return True
            Else
                Call RetornoErro()
                Return False
            End If
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_CancelaCupom()
            If iRetorno = 1 Then
                Return True
            Else
                Call RetornoErro()
                Return False
            End If
        End If
    End Function

    '####################################################################
    'Nome: Cancelar_Item
    'Função: Cancela o utlimo item informado
    'Parâmetros: Item (String), Quantidade (String)
    'Retorno: Cancelar_Item (Boolean)
    '####################################################################
    Public Function Cancelar_Item(ByVal Item As String, Optional ByVal Qde As String = "0") As Boolean Implements TalroLioECF.Cancelar_Item
        ' On every path that succeeds, Consultar_SubTotal runs before True is returned, so the
        ' shared SubTotal shows the receipt after the item is removed.
        If Impressora = "DARUMA32" Then
            iRetorno = Daruma_FI_CancelaItemGenerico(Item)
            If iRetorno = 1 Then
                Consultar_SubTotal()
                Return True
            Else
                Call RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DARUMA" Then
            iRetorno = iCFCancelarItem_ECF_Daruma(Item)
            If iRetorno = 1 Then
                Consultar_SubTotal()
                Return True
            Else
                If RetornoErro() Then
                    Consultar_SubTotal()
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_CancelaItemGenerico(Item)
            If iRetorno = 1 Then
                Consultar_SubTotal()
                Return True
            Else
                Call RetornoErro()
                ' When the cancel call fails, this branch still treats the operation as done if
                ' the Papel flag is set after RetornoErro. In that case the subtotal is refreshed
                ' as on success.
                If Papel Then
                    Consultar_SubTotal()
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Impressora = "EPSON" Then
            iRetorno = EPSON_Fiscal_Cancelar_Item(Item)
            If iRetorno = 0 Then
                Consultar_SubTotal()
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DATAREGIS" Then
            ' In this branch the quantity to cancel comes from an InputBox prompt, and the text
            ' the operator types is passed to the driver as it is.
            Dim sQde As String = InputBox("Informe a quantidade a ser cancelada.", "TalroLio")
            ' InputBox returns an empty string when the operator cancels or leaves it blank. Exit
            ' Function then leaves the default False without calling the driver.
            If sQde = "" Then Exit Function
            iRetorno = DataRegis_CancelaItemFiscal(CanalSerial, Item, sQde)
            If iRetorno = 0 Then
                Consultar_SubTotal()
                Return True
            Else
                Call RetornoErro()
                If Papel Then
                    Consultar_SubTotal()
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_CancelaItemGenerico(Item)
            If iRetorno = 1 Then
                Consultar_SubTotal()
                Return True
            Else
                Call RetornoErro()
                Return False
            End If
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_CancelaItemGenerico(Item)
            If iRetorno = 1 Then
                Consultar_SubTotal()
                Return True
            Else
                Call RetornoErro()
                If Papel Then
                    Consultar_SubTotal()
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function

    '####################################################################
    'Nome: Cancelar_Vinculado
    'Função: Realiza o cancelamento de um cupom não fiscal vinculado
    'Parâmetros: Cupom (String), CodPagamento (String), Valor (String)
    'Retorno: Cancelar_Vinculado (Boolean)
    '####################################################################
    Public Function Cancelar_Vinculado(Optional ByVal Cupom As String = "", Optional ByVal CodPagamento As String = "", Optional ByVal Valor As String = "") As Boolean Implements TalroLioECF.Cancelar_Vinculado
        ' The first two branches send the same cancel calls as Cancelar_Gerencial. The other
        ' branches reverse the linked voucher and then send a separate close command.
        If Impressora = "DARUMA32" Then
            iRetorno = Daruma_FI_CancelaCupom()
            If iRetorno = 1 Then
                Return True
            Else
                Call RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DARUMA" Then
            iRetorno = iCFCancelar_ECF_Daruma()
            If iRetorno = 1 Then
                Return True
            Else
                If RetornoErro() Then
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Impressora = "BEMATECH" Then
            Dim Ped, Doc, Val As String
            Ped = ""
            Doc = ""
            Val = ""
            ' This branch passes empty strings for all three arguments, so the Cupom, CodPagamento
            ' and Valor parameters are not used here.
            iRetorno = Bematech_FI_EstornoNaoFiscalVinculadoMFD(Ped, Doc, Val)
            If iRetorno = 1 Then
                ' Once the reversal succeeds, the voucher is closed. True is returned whatever
                ' status the close call leaves in iRetorno.
                iRetorno = Bematech_FI_FechaComprovanteNaoFiscalVinculado()
                Return True
            Else
                Call RetornoErro()
                If Papel Then
                    iRetorno = Bematech_FI_FechaComprovanteNaoFiscalVinculado()
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Impressora = "EPSON" Then
            Dim Apelido, Val As String
            ' Valor must convert with CDbl. It is formatted with two decimals and thousands
            ' grouping, using the current culture's separators, and then passed through LpNumero
            ' before it goes to the driver with CodPagamento and Cupom.
            Val = LpNumero(Format(CDbl(Valor), "##,##0.00"))
            Dim Tipo As Integer = 2 'VALOR FIXO
            Apelido = "1"
            iRetorno = EPSON_NaoFiscal_Cancelar_CCD(CodPagamento, Val, Tipo, Apelido, Cupom)
            If iRetorno = 0 Then
                iRetorno = EPSON_NaoFiscal_Fechar_CCD(True)
                Return True
            Else
                Call RetornoErro()
                If Papel Then
                    iRetorno = EPSON_NaoFiscal_Fechar_CCD(True)
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Impressora = "DATAREGIS" Then
            ' Only Cupom is used here. On success, or on failure with Papel set,
            ' DataRegis_EncerraDocumento ends the document with empty arguments.
            iRetorno = DataRegis_EstornaCreditoDebito(CanalSerial, Cupom)
            If iRetorno = 0 Then
                iRetorno = DataRegis_EncerraDocumento(CanalSerial, "", "")
                Return True
            Else
                Call RetornoErro()
                If Papel Then
                    iRetorno = DataRegis_EncerraDocumento(CanalSerial, "", "")
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Impressora = "SWEDA" Then
            Dim Ped, Doc, Val As String
            Ped = ""
            Doc = ""
            Val = ""
            iRetorno = ECF_EstornoNaoFiscalVinculadoMFD(Ped, Doc, Val)
            If iRetorno = 1 Then
                iRetorno = ECF_FechaComprovanteNaoFiscalVinculado()
                Return True
            Else
                Call RetornoErro()
                If Papel Then
                    iRetorno = ECF_FechaComprovanteNaoFiscalVinculado()
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Impressora = "ELGIN" Then
            Dim Ped, Doc, Val As String
            Ped = ""
            Doc = ""
            Val = ""
            iRetorno = Elgin_EstornoNaoFiscalVinculadoMFD(Ped, Doc, Val)
            If iRetorno = 1 Then
                iRetorno = Elgin_FechaComprovanteNaoFiscalVinculado()
                Return True
            Else
                Call RetornoErro()
                If Papel Then
                    iRetorno = Elgin_FechaComprovanteNaoFiscalVinculado()
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function

    '####################################################################
    'Nome: Consultar_Aliquota
    'Função: Consulta a Aliquota correspondente
    'Parâmetros: Aliquota (String)
    'Retorno: Consultar_Aliquota (String)
    '####################################################################
    Public Function Consultar_Aliquota(Optional ByVal Aliquota As String = "") As String Implements TalroLioECF.Consultar_Aliquota
        ' The result starts as 79 spaces. It is passed to the driver call and then returned as is,
        ' with whatever text the driver put in it.
        Consultar_Aliquota = Space(79)
        If Impressora = "DARUMA32" Then
            iRetorno = Daruma_FI_RetornoAliquotas(Consultar_Aliquota)
            If iRetorno = 1 Then
                Return Consultar_Aliquota
            Else
                ' Setting the String result to False makes the method return the text "False" to
                ' signal failure. This branch reports the error through RetornoDaruma, not
                ' RetornoErro.
                Consultar_Aliquota = False
                Call RetornoDaruma()
            End If
        ElseIf Impressora = "DARUMA" Then
            Consultar_Aliquota = False
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_RetornoAliquotas(Consultar_Aliquota)
            If iRetorno = 1 Then
                Return Consultar_Aliquota
            Else
                Consultar_Aliquota = False
                Call RetornoErro()
            End If
        ElseIf Impressora = "EPSON" Then
            ' This driver's table call is given a 553-space buffer instead of the 79 used by the
            ' other branches, and errors are reported through RetornoEpson.
            Consultar_Aliquota = Space(553)
            iRetorno = EPSON_Obter_Tabela_Aliquotas(Consultar_Aliquota)
            If iRetorno = 0 Then
                Return Consultar_Aliquota
            Else
                Consultar_Aliquota = False
                Call RetornoEpson()
            End If
        ElseIf Impressora = "DATAREGIS" Then
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_RetornoAliquotas(Consultar_Aliquota)
            If iRetorno = 1 Then
                Return Consultar_Aliquota
            Else
                Consultar_Aliquota = False
                Call RetornoErro()
            End If
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_RetornoAliquotas(Consultar_Aliquota)
            If iRetorno = 1 Then
                Return Consultar_Aliquota
            Else
                Consultar_Aliquota = False
                Call RetornoErro()
            End If
        End If
    End Function

    '####################################################################
    'Nome: Consultar_Cupom
    'Função: Numero do cupom atual (em formato String)
    'Retorno: Consultar_Cupom (String)
    '####################################################################
    Public Function Consultar_Cupom() As String Implements TalroLioECF.Consultar_Cupom
        ' CCF and COO are reset to six spaces on every call, so a branch that does not fill them
        ' leaves blanks rather than values from an earlier call.
        CCF = Space(6)
        COO = Space(6)

        Dim sNumCupom As String = Space(6)

        If Impressora = "DARUMA32" Then
            Dim Ped As String
            Ped = "26"
            Daruma_FIMFD_RetornaInformacao(Ped, COO)
            Ped = "30"
            Daruma_FIMFD_RetornaInformacao(Ped, CCF)

            ' The receipt number is read into sNumCupom. Only if that call returns 1 is the type
            ' of the last document fetched and checked.
            iRetorno = Daruma_FI_COO("", sNumCupom)
            If iRetorno = 1 Then
                Str_Informacao = Space(4)
                iRetorno = Daruma_FI_TipoUltimoDocumento(Str_Informacao)
                ' When the last document type does not begin with "CPF", the number is reduced by
                ' one. For example, "000124" becomes Val 124 minus 1, stored back as the text
                ' "123".
                If Mid(Str_Informacao, 1, 3) <> "CPF" Then
                    sNumCupom = Val(sNumCupom) - 1
                End If

                Ped = "30"
                iRetorno = Daruma_FIMFD_RetornaInformacao(Ped, CCF)
            Else
                ' If the number cannot be read, sNumCupom becomes the text "0", and that value
                ' goes into COO below.
                sNumCupom = 0
            End If
        ElseIf Impressora = "DARUMA" Then
            Dim Ped As String
            Ped = "50"
            iRetorno = rRetornarInformacao_ECF_Daruma(Ped, COO)

            Ped = "51"
            iRetorno = rRetornarInformacao_ECF_Daruma(Ped, CCF)

            ' This branch returns COO straight away, so the COO normalisation at the end of the
            ' method is skipped.
            Return COO
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_NumeroCupom(sNumCupom)
            Bematech_FI_ContadorCupomFiscalMFD(CCF)
            ' The counter is trimmed and passed through LpNumero before it is kept in CCF.
            CCF = LpNumero(Trim(CCF))
        ElseIf Impressora = "EPSON" Then
            Dim Cont As String
            Cont = Space(100)
            iRetorno = EPSON_Obter_Contadores(Cont)
            If iRetorno = 0 Then
                ' One 100-character counter string is split at fixed 6-character slices: positions
                ' 1, 7, 13, 19, 25, 37 and 43 fill COO, CRZ, CRO, GNF, CDC, GRG and CCF.
                COO = Mid(Cont, 1, 6)
                CCF = Mid(Cont, 43, 6)
                CDC = Mid(Cont, 25, 6)
                CRO = Mid(Cont, 13, 6)
                GNF = Mid(Cont, 19, 6)
                GRG = Mid(Cont, 37, 6)
                CRZ = Mid(Cont, 7, 6)
            End If
            ' sNumCupom is taken from the first six characters even when the counter call fails,
            ' in which case it holds spaces.
            sNumCupom = Mid(Cont, 1, 6)
        ElseIf Impressora = "DATAREGIS" Then
            ' The receipt number and COO come from the same "COO" read, and CCF comes from the
            ' "CCF" read.
            sNumCupom = DataRegis_LeInteiro(CanalSerial, "COO")
            CCF = DataRegis_LeInteiro(CanalSerial, "CCF")
            COO = DataRegis_LeInteiro(CanalSerial, "COO")
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_NumeroCupom(sNumCupom)
        ElseIf Impressora = "ELGIN" Then
            Elgin_NumeroCupom(COO)
            Elgin_ContadorCupomFiscalMFD(CCF)
            CCF = LpNumero(Trim(CCF))
            iRetorno = Elgin_NumeroCupom(sNumCupom)
        End If

        ' For every branch except the early return above, COO ends as sNumCupom trimmed, passed
        ' through ZeroEsquerda with width 6, and then through LpNumero. The second assignment
        ' replaces the first.
        COO = ZeroEsquerda(sNumCupom, 6)
        COO = LpNumero(ZeroEsquerda(Trim(sNumCupom), 6))

        ' The caller gets sNumCupom as the branch left it, not the normalised COO.
        Return sNumCupom
    End Function

    '####################################################################
    'Nome: Consultar_GdeTotal
    'Função: Retorna o valor atual do contador de Geral Total na Impressora
    'Retorno: Consultar_GdeTotal (String)
    '####################################################################
    Public Function Consultar_GdeTotal() As String Implements TalroLioECF.Consultar_GdeTotal
        ' The total starts as 18 spaces. In the branches below it receives the driver's digits,
        ' which carry two implied decimal places.
        Dim sTotal As String = Space(18)

        If Impressora = "DARUMA32" Then
            Str_Informacao = Space(18)
            iRetorno = Daruma_FI_GrandeTotal(sTotal)
            If iRetorno = 1 Then
                ' A comma goes in before the last two digits. For example, "000000000000012345"
                ' becomes "0000000000000123,45".
                sTotal = Mid(sTotal, 1, Len(sTotal) - 2) & "," & Right(sTotal, 2)
            Else
                sTotal = "0"
                Call RetornoErro()
            End If
        ElseIf Impressora = "DARUMA" Then
            ' The information code "01" selects what rRetornarInformacao_ECF_Daruma writes into
            ' sTotal. The result is then given a comma in the same way as the other branches.
            Dim Informacao As String = "01"
            iRetorno = rRetornarInformacao_ECF_Daruma(Informacao, sTotal)
            If iRetorno = 1 Then
                sTotal = Mid(sTotal, 1, Len(sTotal) - 2) & "," & Right(sTotal, 2)
            Else
                sTotal = "0"
                Call RetornoErro()
            End If
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_GrandeTotal(sTotal)
            If iRetorno = 1 Then
                sTotal = Mid(sTotal, 1, Len(sTotal) - 2) & "," & Right(sTotal, 2)
            Else
                sTotal = "0"
                Call RetornoErro()
            End If
        ElseIf Impressora = "EPSON" Then
            Call RetornoEpson()
            If iRetorno <> 0 Then
                sTotal = "0"
                Call RetornoErro()
            End If
        ElseIf Impressora = "DATAREGIS" Then
            If iRetorno <> 0 Then
                sTotal = "0"
                Call RetornoErro()
            End If
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_GrandeTotal(sTotal)
            If iRetorno = 1 Then
                sTotal = Mid(sTotal, 1, Len(sTotal) - 2) & "," & Right(sTotal, 2)
            Else
                sTotal = "0"
                Call RetornoErro()
            End If
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_GrandeTotal(sTotal)
            If iRetorno = 1 Then
                sTotal = Mid(sTotal, 1, Len(sTotal) - 2) & "," & Right(sTotal, 2)
            Else
                sTotal = "0"
                Call RetornoErro()
            End If
        End If
        ' GDT always receives the same string the caller gets, either the formatted total or "0".
        GDT = sTotal
        Return sTotal
    End Function

    '####################################################################
    'Nome: Consultar_Item
    'Retorno: Consultar_Item (String)
    '####################################################################
    Public Function Consultar_Item() As String Implements TalroLioECF.Consultar_Item
        ' Each branch writes the last item number into this buffer. The second branch shrinks it
        ' to 3 spaces first.
        Consultar_Item = Space(4)
        If Impressora = "DARUMA32" Then
            iRetorno = Daruma_FI_UltimoItemVendido(Consultar_Item)
        ElseIf Impressora = "DARUMA" Then
            Consultar_Item = Space(3)
            ' The integer 58 is converted to the text "58" to fill the String variable.
            Dim Informacao As String = 58
            iRetorno = rRetornarInformacao_ECF_Daruma(Informacao, Consultar_Item)
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_UltimoItemVendido(Consultar_Item)
        ElseIf Impressora = "EPSON" Then
            iRetorno = EPSON_Obter_Numero_Ultimo_Item(Consultar_Item)
        ElseIf Impressora = "DATAREGIS" Then
            ' This driver's value is read by name through CanalSerial, with no status code
            ' returned.
            Consultar_Item = DataRegis_LeInteiro(CanalSerial, "TotalDocTransacoesVenda")
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_UltimoItemVendido(Consultar_Item)
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_UltimoItemVendido(Consultar_Item)
        End If
        ' The shared Item keeps only the digits of the result, while the function returns the
        ' buffer as the driver left it.
        Item = SoNumero(Consultar_Item)
    End Function

    '####################################################################
    'Nome: Consultar_SubTotal
    'Retorno: Consultar_SubTotal (String)
    '####################################################################
    Public Function Consultar_SubTotal() As String Implements TalroLioECF.Consultar_SubTotal
        ' The subtotal buffer holds digits with two implied decimals. Most branches give it 14
        ' characters, and each branch inserts the comma at its own position.
        Consultar_SubTotal = Space(14)
        If Impressora = "DARUMA32" Then
            iRetorno = Daruma_FI_SubTotal(Consultar_SubTotal)
            ' The first 12 digits and the rest are joined with a comma. For example,
            ' "00000000012345" becomes "000000000123,45", because Mid stops at the end of the
            ' string.
            Consultar_SubTotal = Mid(Consultar_SubTotal, 1, 12) & "," & Mid(Consultar_SubTotal, 13, 14)
        ElseIf Impressora = "DARUMA" Then
            Consultar_SubTotal = Space(12)
            iRetorno = rCFSubTotal_ECF_Daruma(Consultar_SubTotal)
            ' This driver fills 12 characters: 10 integer digits, a comma, then 2 decimals. For
            ' example, "000000012345" becomes "0000000123,45".
            Consultar_SubTotal = Mid(Consultar_SubTotal, 1, 10) & "," & Mid(Consultar_SubTotal, 11, 2)
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_SubTotal(Consultar_SubTotal)
            Consultar_SubTotal = Mid(Consultar_SubTotal, 1, 12) & "," & Mid(Consultar_SubTotal, 13, 2)
        ElseIf Impressora = "EPSON" Then
            iRetorno = EPSON_Fiscal_Obter_SubTotal(Consultar_SubTotal)
            ' Non-digits are removed and the result is passed through ZeroEsquerda with width 14,
            ' so the comma split below gets the same 12+2 layout as the other branches.
            Consultar_SubTotal = ZeroEsquerda(SoNumero(Consultar_SubTotal), 14)
            Consultar_SubTotal = Mid(Consultar_SubTotal, 1, 12) & "," & Mid(Consultar_SubTotal, 13, 2)
        ElseIf Impressora = "DATAREGIS" Then
            ' This branch takes DataRegis_LeMoeda's value as it is, with no comma inserted.
            Consultar_SubTotal = DataRegis_LeMoeda(CanalSerial, "TotalDocLiquido")
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_SubTotal(Consultar_SubTotal)
            Consultar_SubTotal = Mid(Consultar_SubTotal, 1, 12) & "," & Mid(Consultar_SubTotal, 13, 2)
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_SubTotal(Consultar_SubTotal)
            Consultar_SubTotal = Mid(Consultar_SubTotal, 1, 12) & "," & Mid(Consultar_SubTotal, 13, 2)
        End If
        ' SubTotal is the shared copy that Cancelar_Item refreshes through this method after each
        ' cancellation.
        SubTotal = Consultar_SubTotal
    End Function

#End Region
End Class
