' Opens and closes fiscal coupons on a fiscal printer, sending each step to the vendor routine
' picked by the exact uppercase string in Impressora. Enviar_Fiscal opens a coupon, with an
' optional consumer ID, name and address, then refreshes the coupon counters. Enviar_Fechamento
' and Enviar_Resumido then close it with a footer message. The message is built from the shared
' Placa, Kilometro, Motorista and SubTotal values and from Configurar settings. Every method first
' waits in a retry loop until Ligada reports the printer on. Success codes differ by vendor, and
' iRetorno, COO, CCF, SerieECF and Papel are state shared with the rest of the class.
Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao
    Implements TalroLioECF

    ''' <summary>
    ''' Builds the footer message, waits for the printer, then sends the closing command. It returns
    ''' True when the driver reports success: 1 for DARUMA32, DARUMA, BEMATECH, SWEDA and ELGIN, and
    ''' 0 for EPSON and DATAREGIS.
    ''' </summary>
    Public Function Enviar_Fechamento(Optional ByVal Mensagem01 As String = "", Optional ByVal Mensagem02 As String = "") As Boolean Implements TalroLioECF.Enviar_Fechamento
        Dim Mensagem As String = String.Empty
        Dim StrStrn As String

        ' Plate and mileage share one line, with three spaces after the plate. For example, Placa
        ' "ABC1234" and Kilometro "500" give "PLACA: ABC1234   KM: 500" followed by a newline.
        If Placa <> "" Then
            Mensagem = "PLACA: " & Placa & "   "
        End If
        If Kilometro <> "" Then
            Mensagem = Mensagem & "KM: " & Kilometro
        End If
        If Placa <> "" Or Kilometro <> "" Then
            Mensagem = Mensagem & vbNewLine
        End If
        If Motorista <> "" Then
            Mensagem = Mensagem & "MOTORISTA: " & Motorista & vbNewLine
        End If

        'md5
        If Trim(Configurar("Paf", "Md5", "", False)) <> "" Then
            ' The MD5 text ends without a newline. Any tax line added next begins with its own
            ' vbNewLine.
            Mensagem = Mensagem & "MD5: " & Configurar("Paf", "Md5", "", False)
        End If

        If Trim(Configurar("Cupom", "Imposto", "", False)) <> "0" AndAlso Trim(Configurar("Cupom", "Imposto", "", False)) <> "" Then
            ' An Imposto of "0" or blank skips this line. With SubTotal 200 and Imposto 7.5 it
            ' prints 15.00 followed by "= 7.5%".
            Mensagem = Mensagem & vbNewLine & "LEI TRANSPARENCIA IMPOSTOS R$ " & Format((SubTotal * (Configurar("Cupom", "Imposto", "", False) / 100)), "##,##0.00") & " = " & Configurar("Cupom", "Imposto", "", False) & "%"
        End If

        ' Mensagem01 is appended whenever either the built text or Mensagem01 is non-blank, so a
        ' blank Mensagem01 still adds an empty line after existing text. The Mensagem02 test sees
        ' the text including Mensagem01. With everything empty, Mensagem stays empty.
        If Trim(Mensagem) <> "" Or Trim(Mensagem01) <> "" Then
            Mensagem = Mensagem & vbNewLine & Mensagem01
        End If
        If Trim(Mensagem) <> "" Or Trim(Mensagem02) <> "" Then
            Mensagem = Mensagem & vbNewLine & Mensagem02
        End If
        ' Each "Yes" pauses through Tempo(2000) and polls Ligada again. "No" returns False before
        ' any printer command is sent.
        While Not Ligada()
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar o Fechamento do Cupom Fiscal.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then
                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Return False
            End If
            Call Tempo(2000)
        End While

        ' An Impressora value that matches no branch drops through to the final Return False.
        If Impressora = "DARUMA32" Then
            ' Both Daruma drivers receive the message wrapped in <b> and </b> tags. The other
            ' drivers get it as plain text.
            StrStrn = "<b>" & Mensagem & "</b>"
            iRetorno = Daruma_FI_TerminaFechamentoCupom(StrStrn)
            If iRetorno = 1 Then
                Return True
            Else
                ' Here the result of RetornoErro is ignored, so a failed DARUMA32 close always
                ' returns False.
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DARUMA" Then
            StrStrn = "<b>" & Mensagem & "</b>"
            iRetorno = iCFEncerrarConfigMsg_ECF_Daruma(StrStrn)
            If iRetorno = 1 Then
                Return True
            Else
                ' In the DARUMA branch a failure code still returns True when RetornoErro returns
                ' True.
                If RetornoErro() Then
                    Return True
                Else
                    Return False
                End If
            End If
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_TerminaFechamentoCupom(Mensagem)
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                ' After a failed Bematech close, the result follows Papel as it stands once
                ' RetornoErro has run. True is returned when Papel is set.
                If Not Papel Then
                    Return False
                Else
                    Return True
                End If
            End If
        ElseIf Impressora = "EPSON" Then
            StrStrn = ""
            ' The message call's return value is overwritten by the close call, so only the close
            ' result decides success.
            iRetorno = EPSON_Fiscal_Mensagem_Aplicacao(Mensagem, StrStrn) 'imprimir mensagem no cupom
            iRetorno = EPSON_Fiscal_Fechar_Cupom(True, False)
            If iRetorno = 0 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DATAREGIS" Then
            ' DATAREGIS takes the serial channel held in CanalSerial and an empty second argument.
            iRetorno = DataRegis_EncerraDocumento(CanalSerial, "", Mensagem)
            If iRetorno = 0 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_TerminaFechamentoCupom(Mensagem)
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_TerminaFechamentoCupom(Mensagem)
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        End If

        ' Reached only when Impressora matches none of the vendor strings.
        Return False
    End Function

    ''' <summary>
    ''' Closes the coupon in one step with a single payment named by Pagamento, after building the
    ''' same footer and waiting loop as Enviar_Fechamento. CodPagamento is used only by DATAREGIS.
    ''' Valor is used only by EPSON and DATAREGIS.
    ''' </summary>
    Public Function Enviar_Resumido(ByVal CodPagamento As String, ByVal Pagamento As String, ByVal Valor As Double, Optional ByVal Mensagem01 As String = "", Optional ByVal Mensagem02 As String = "") As Boolean Implements TalroLioECF.Enviar_Resumido
        Dim Mensagem As String = String.Empty
        Dim StrStrn As String

        If Placa <> "" Then
            Mensagem = "PLACA: " & Placa & "   "
        End If
        If Kilometro <> "" Then
            Mensagem = Mensagem & "KM: " & Kilometro
        End If
        If Placa <> "" Or Kilometro <> "" Then
            Mensagem = Mensagem & vbNewLine
        End If
        If Motorista <> "" Then
            Mensagem = Mensagem & "MOTORISTA: " & Motorista & vbNewLine
        End If

        'md5
        If Trim(Configurar("Paf", "Md5", "", False)) <> "" Then
            Mensagem = Mensagem & "MD5: " & Configurar("Paf", "Md5", "", False)
        End If

        If Trim(Configurar("Cupom", "Imposto", "", False)) <> "0" AndAlso Trim(Configurar("Cupom", "Imposto", "", False)) <> "" Then
            Mensagem = Mensagem & vbNewLine & "LEI TRANSPARENCIA IMPOSTOS R$ " & Format((SubTotal * (Configurar("Cupom", "Imposto", "", False) / 100)), "##,##0.00") & " = " & Configurar("Cupom", "Imposto", "", False) & "%"
        End If


        If Trim(Mensagem) <> "" Or Trim(Mensagem01) <> "" Then
            Mensagem = Mensagem & vbNewLine & Mensagem01
        End If
        If Trim(Mensagem) <> "" Or Trim(Mensagem02) <> "" Then
            Mensagem = Mensagem & vbNewLine & Mensagem02
        End If
        While Not Ligada()
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar o Fechamento Resumido.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then
                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Return False
            End If
            Call Tempo(2000)
        End While

        If Impressora = "DARUMA32" Then
            StrStrn = "<b>" & Mensagem & "</b>"
            iRetorno = Daruma_FI_FechaCupomResumido(Pagamento, StrStrn)
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DARUMA" Then
            ' Total and payment use Daruma's default calls, and their return values are
            ' overwritten. Only the closing call's code decides the result, and Pagamento and
            ' Valor are not passed to this driver.
            iRetorno = iCFTotalizarCupomPadrao_ECF_Daruma()
            iRetorno = iCFEfetuarPagamentoPadrao_ECF_Daruma()

            StrStrn = "<b>" & Mensagem & "</b>"
            iRetorno = iCFEncerrarConfigMsg_ECF_Daruma(StrStrn)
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
            iRetorno = Bematech_FI_FechaCupomResumido(Pagamento, Mensagem)
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "EPSON" Then
            ' CStr formats the Double using the current culture. For example, 12.5 becomes "12.5"
            ' or "12,5" depending on the decimal separator.
            StrStrn = CStr(Valor)
            iRetorno = EPSON_Fiscal_Fechar_CupomEx(StrStrn)
            If iRetorno = 0 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DATAREGIS" Then
            ' Replace converts Valor to text and strips dots. In a culture that uses a dot, 12.5
            ' becomes "12.5" and then "125". The document is closed only if this payment call
            ' returns 0.
            iRetorno = DataRegis_PagaCupom(CanalSerial, CodPagamento, Pagamento, "", Replace(Valor, ".", ""))
            If iRetorno = 0 Then
                iRetorno = DataRegis_EncerraDocumento(CanalSerial, "", Mensagem)
                If iRetorno = 0 Then
                    Return True
                Else
                    RetornoErro()
                    Return False
                End If
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_FechaCupomResumido(Pagamento, Mensagem)
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_FechaCupomResumido(Pagamento, Mensagem)
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        End If


        Return False
    End Function

    ''' <summary>
    ''' Checks the consumer's CPF/CNPJ, waits for the printer, refuses when a coupon is already
    ''' open, then opens one. The result starts as True and is changed by assignments to the
    ''' function name. Exit Function returns whatever value was last set.
    ''' </summary>
    Public Function Enviar_Fiscal(Optional ByVal CNPJ As String = "", Optional ByVal Nome As String = "", Optional ByVal Endereco As String = "") As Boolean Implements TalroLioECF.Enviar_Fiscal
        Dim StrCNPJ, StrNome, StrEndereco As String
        Enviar_Fiscal = True

        If CNPJ <> "" Then
            ' CNPJ is replaced by its digits only, and this digits-only value is what the drivers
            ' receive later. Lengths under 11, 12 to 13, or over 14 ask the user whether to
            ' continue. Exactly 11 or 14 digits go to the CNPJ_CPF check instead.
            CNPJ = LpNumero(CNPJ)
            If Len(CNPJ) < 11 Then
                ' The Then branch is empty on purpose: any answer other than No continues. Only No
                ' returns False.
                If MsgBox("Erro CPF / CNPJ...!!!" & vbCr & vbCr & _
                          "Erro no tamanho do CPF / CNPJ do cliente." & vbCr & vbCr & _
                          "Você deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") <> CType(MsgBoxResult.No, MsgBoxResult) Then
                Else
                    Enviar_Fiscal = False
                    Exit Function
                End If
            ElseIf Len(CNPJ) > 11 And Len(CNPJ) < 14 Then
                If MsgBox("Erro CPF / CNPJ...!!!" & vbCr & vbCr & _
                          "Erro no tamanho do CPF / CNPJ do cliente." & vbCr & vbCr & _
                          "Você deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") <> CType(MsgBoxResult.No, MsgBoxResult) Then
                Else
                    Enviar_Fiscal = False
                    Exit Function
                End If
            ElseIf Len(CNPJ) > 14 Then
                If MsgBox("Erro CPF / CNPJ...!!!" & vbCr & vbCr & _
                          "Erro no tamanho do CPF / CNPJ do cliente." & vbCr & vbCr & _
                          "Você deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") <> CType(MsgBoxResult.No, MsgBoxResult) Then
                Else
                    Enviar_Fiscal = False
                    Exit Function
                End If
            Else
                If CNPJ_CPF(CNPJ) = False Then
                    If MsgBox("Erro CPF / CNPJ...!!!" & vbCr & vbCr & _
                              "O CNPJ / CPF digitado não está correto." & vbCr & vbCr & _
                              "Você deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") = CType(MsgBoxResult.No, MsgBoxResult) Then
                        Enviar_Fiscal = False
                        Exit Function
                    End If
                End If
            End If
        End If

        While Not Ligada()
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar a Abertura do Cupom Fiscal.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then
                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Enviar_Fiscal = False
                Exit Function
            End If
            Call Tempo(2000)
        End While

        ' When Status_Cupom returns True, the method returns False without sending an open
        ' command. The user is told to cancel the open document first.
        If Status_Cupom() Then
            MsgBox("Encontrado um documento aberto." & vbCr & vbCr &
                   "Você precisa cancelar o CUPOM ABERTO.", MsgBoxStyle.Information, "TalroLio")
            Return False
        End If

        If Impressora = "DARUMA32" Then
            StrCNPJ = CNPJ
            ' The consumer identification call's return value is not checked. Success here rests
            ' only on AbreCupom returning 1.
            iRetorno = Daruma_FI_AbreCupom(StrCNPJ)
            If iRetorno = 1 Then
                StrNome = Nome
                StrEndereco = Endereco
                iRetorno = Daruma_FI_IdentificaConsumidor(StrNome, StrEndereco, StrCNPJ)
                Call Consultar_Cupom()
                Call Consultar_Serie()
                Enviar_Fiscal = True
            Else
                Call RetornoErro()
                Enviar_Fiscal = False
            End If
        ElseIf Impressora = "DARUMA" Then
            If CNPJ = "" Then
                iRetorno = iCFAbrirPadrao_ECF_Daruma()
            Else
                iRetorno = iCFAbrir_ECF_Daruma(CNPJ, Nome, Endereco)
            End If
            If iRetorno = 1 Then
                ' COO and CCF are preset to six spaces and SerieECF to twenty. They serve as
                ' buffers that rRetornarInformacao_ECF_Daruma fills for the codes "50", "51" and
                ' "78".
                COO = Mid(Space(20), 1, 6)
                CCF = Mid(Space(20), 1, 6)
                SerieECF = Mid(Space(20), 1, 20)
                iRetorno = rRetornarInformacao_ECF_Daruma("50", COO)
                iRetorno = rRetornarInformacao_ECF_Daruma("51", CCF)
                iRetorno = rRetornarInformacao_ECF_Daruma("78", SerieECF)
                Enviar_Fiscal = True
            Else
                ' When RetornoErro returns True after a failed open, the counters are read and the
                ' open is treated as successful.
                If RetornoErro() Then
                    COO = Mid(Space(20), 1, 6)
                    CCF = Mid(Space(20), 1, 6)
                    SerieECF = Mid(Space(20), 1, 20)
                    iRetorno = rRetornarInformacao_ECF_Daruma("50", COO)
                    iRetorno = rRetornarInformacao_ECF_Daruma("51", CCF)
                    iRetorno = rRetornarInformacao_ECF_Daruma("78", SerieECF)
                    Enviar_Fiscal = True
                Else
                    Enviar_Fiscal = False
                End If
            End If

            ' This runs on both paths with COO and CCF as they stand. If either is not numeric,
            ' for example still blank, the result becomes False and an alert is shown.
            If IsNumeric(COO) = False Or IsNumeric(CCF) = False Then
                Enviar_Fiscal = False
                MsgBox("Alerta de ABERTURA CUPOM...!!!" & vbCr & vbCr &
                        "Erro leitura do número no cupom fiscal. Verifique a REDUÇÃO Z.", MsgBoxStyle.Critical, "TalroLio")
            End If
        ElseIf Impressora = "BEMATECH" Then
            ' The Bematech branch truncates the name to 30 characters and the address to 80 before
            ' opening.
            StrNome = CType(Mid(Nome, 1, 30), String)
            StrEndereco = CType(Mid(Endereco, 1, 80), String)
            iRetorno = Bematech_FI_AbreCupomMFD(CNPJ, StrNome, StrEndereco)
            If iRetorno = 1 Then
                Call Consultar_Cupom()
                Call Consultar_Serie()
                Enviar_Fiscal = True
            Else
                Call RetornoErro()
                ' As in the closing code, a failure is turned into success when Papel is set after
                ' RetornoErro. The counters are refreshed in that case.
                If Not Papel Then
                    Enviar_Fiscal = False
                    Exit Function
                Else
                    Call Consultar_Cupom()
                    Call Consultar_Serie()
                    Enviar_Fiscal = True
                End If
            End If
        ElseIf Impressora = "EPSON" Then
            Dim StrData As String
            ' Picks one of five argument layouts based on which of CNPJ, Nome and Endereco are
            ' filled. Combinations not listed, such as Endereco alone or CNPJ with Endereco but no
            ' Nome, reach the last branch, which passes only empty strings.
            If CNPJ <> "" And Nome = "" And Endereco = "" Then
                iRetorno = EPSON_Fiscal_Abrir_Cupom(CNPJ, "", "", "", 1)
                If iRetorno = 0 Then
                    StrData = ""
                    ' EPSON_Fiscal_Dados_Usuario overwrites iRetorno, so the check after the
                    ' branches tests this call, not the open.
                    iRetorno = EPSON_Fiscal_Dados_Usuario(CNPJ, StrData, "", "", 3)
                    Enviar_Fiscal = True
                Else
                    RetornoErro()
                End If
            ElseIf CNPJ <> "" And Nome <> "" And Endereco = "" Then
                StrData = ""
                iRetorno = EPSON_Fiscal_Abrir_Cupom(CNPJ, Nome, "", "", 1)
                If iRetorno = 0 Then
                    StrData = ""
                    iRetorno = EPSON_Fiscal_Dados_Usuario(CNPJ, Nome, StrData, "", 3)
                    Enviar_Fiscal = True
                Else
                    RetornoErro()
                End If
            ElseIf CNPJ <> "" And Nome <> "" And Endereco <> "" Then
                StrData = ""
                iRetorno = EPSON_Fiscal_Abrir_Cupom(CNPJ, Nome, Endereco, StrData, 1)
                If iRetorno = 0 Then
                    StrData = ""
                    iRetorno = EPSON_Fiscal_Dados_Usuario(CNPJ, Nome, Endereco, StrData, 3)
                    Enviar_Fiscal = True
                Else
                    RetornoErro()
                End If
            ElseIf CNPJ = "" And Nome <> "" And Endereco = "" Then
                StrData = ""
                StrCNPJ = ""
                StrEndereco = ""
                iRetorno = EPSON_Fiscal_Abrir_Cupom(StrData, Nome, StrCNPJ, StrEndereco, 1)
                If iRetorno = 0 Then
                    StrData = ""
                    StrCNPJ = ""
                    StrEndereco = ""
                    iRetorno = EPSON_Fiscal_Dados_Usuario(StrData, Nome, StrCNPJ, StrEndereco, 3)
                    Enviar_Fiscal = True
                Else
                    RetornoErro()
                End If
            Else
                StrData = ""
                StrCNPJ = ""
                StrEndereco = ""
                StrNome = ""
                iRetorno = EPSON_Fiscal_Abrir_Cupom(StrData, StrCNPJ, StrEndereco, StrNome, 1)
                If iRetorno = 0 Then
                    StrNome = ""
                    StrData = ""
                    StrCNPJ = ""
                    StrEndereco = ""
                    iRetorno = EPSON_Fiscal_Dados_Usuario(StrNome, StrData, StrCNPJ, StrEndereco, 3)
                    Enviar_Fiscal = True
                Else
                    RetornoErro()
                End If
            End If

            ' Decides the final EPSON result from the last iRetorno. When the open itself failed,
            ' RetornoErro runs again here and the result is False. Only Consultar_Cupom is
            ' refreshed on this path.
            If iRetorno = 0 Then
                Call Consultar_Cupom()
                Enviar_Fiscal = True
            Else
                Call RetornoErro()
                Enviar_Fiscal = False
            End If
        ElseIf Impressora = "DATAREGIS" Then
            ' DATAREGIS takes the address before the ID and the name, on the channel in
            ' CanalSerial. Success is 0.
            iRetorno = DataRegis_AbreCupomFiscal(CanalSerial, Endereco, CNPJ, Nome)
            If iRetorno = 0 Then
                Call Consultar_Cupom()
                Call Consultar_Serie()
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "SWEDA" Then
            ' SWEDA refreshes only the coupon number, not the series.
            iRetorno = ECF_AbreCupomMFD(CNPJ, Nome, Endereco)
            If iRetorno = 1 Then
                Call Consultar_Cupom()
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "ELGIN" Then
            ' For ELGIN, an over-long name or address only triggers a warning. The full strings
            ' are still sent, whereas the BEMATECH branch truncates them.
            If Nome <> "" Then
                If Len(Nome) > 30 Then
                    MsgBox("O campo de NOME do cupom fiscal somente suporta 30 caracteres.", vbInformation + vbOKOnly, "TalroLio")
                End If
            End If
            If Endereco <> "" Then
                If Len(Endereco) > 80 Then
                    MsgBox("O campo de ENDEREÇO do cupom fiscal somente suporta 80 caracteres.", vbInformation + vbOKOnly, "TalroLio")
                End If
            End If
            iRetorno = Elgin_AbreCupomMFD(CNPJ, Nome, Endereco)
            If iRetorno = 1 Then
                Call Consultar_Cupom()
                Call Consultar_Serie()
                Enviar_Fiscal = True
            Else
                RetornoErro()
                ' Same Papel-based fallback as BEMATECH. If Papel is set after the error, the open
                ' counts as successful and the counters are refreshed.
                If Not Papel Then
                    Enviar_Fiscal = False
                    Exit Function
                Else
                    Call Consultar_Cupom()
                    Call Consultar_Serie()
                    Enviar_Fiscal = True
                End If
            End If
        End If
    End Function

End Class
