' Exports fiscal-memory data from the fiscal printer to files and prints free text on it, choosing
' each brand's library calls from the Impressora value. Both public methods first keep the user in
' a retry loop until Ligada() reports the printer on. Gerar_ArquivoECF then refuses to run while a
' coupon is open or while a pending Z (Z_Pendente) cannot be cleared by Z_Reducao. It builds a
' folder named after the start date's month and year and fills it with the brand's export files.
' The shared iRetorno field carries each library call's status code into the branch logic, and
' failures surface as message boxes with a False result.
Imports System.IO

Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao
    Implements TalroLioECF

#Region "DECLARAÇÕES - VARIAVEIS [GLOBAL] , CLASS , INTERFACE "

#End Region

#Region "COMANDOS - ECF"

#Region "DECLARAÇÕES - GERAL"

#End Region

#Region "DECLARACOES - DADOS DE CFG"

#End Region

#Region "FUNÇÕES - COMANDOS"

#End Region

#Region "EMISSAO DE RELATORIO"

#End Region

#Region "CONFIGURAÇÕES DE CFG "


#End Region

#Region "NOTA FISCAL ELETRONICA"

        ''' <summary>
        ''' Returns True only from the DARUMA and EPSON branches; every other path, including the
        ''' early checks and unlisted brands, leaves the False set below. DtInicio and DtTermino
        ''' must be strings CDate can parse, because the folder step and the DARUMA, EPSON and
        ''' DATAREGIS branches all format them; an empty or unparsable value throws and lands in the
        ''' Catch.
        ''' </summary>
        Public Function Gerar_ArquivoECF(Optional ByVal DtInicio As String = "", Optional ByVal DtTermino As String = "", Optional ByVal Modelo As String = "", Optional Porta As String = "", Optional ByVal Caminho As String = "") As Boolean Implements TalroLioECF.Gerar_ArquivoECF
            Try
                Gerar_ArquivoECF = False

                ' Lets pending window messages run before the blocking device checks start.
                Application.DoEvents()

                ' Answering No is the only way out while the printer stays off; each Yes waits two
                ' seconds through Tempo(2000) before checking again.
                Do While Not Ligada()
                    If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & Chr(13) & Chr(13) & _
                           "Momento: Antes de enviar a Leitura de Arquivos do ECF.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio") = MsgBoxResult.No Then
                        MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                        Gerar_ArquivoECF = False
                        Exit Function
                    End If
                    Tempo(2000)
                Loop
                ' An open coupon blocks the export, and this method does not cancel it itself.
                If Status_Cupom() = True Then
                    MsgBox("Encontrado um documento aberto." & _
                               Chr(13) & Chr(13) & "Você precisa cancelar o CUPOM ABERTO.", MsgBoxStyle.Information, "TalroLio")
                    Gerar_ArquivoECF = False
                    Exit Function
                End If
                ' With AndAlso, Z_Reducao runs only when a Z is pending; if that reduction fails
                ' the export stops, and if none is pending the export goes straight on.
                If Z_Pendente() = True AndAlso Z_Reducao("") = False Then
                    Gerar_ArquivoECF = False
                    Exit Function
                End If

                ' The folder is the configured Cupom path plus the start date as MM-yyyy, so a
                ' start in March gives a subfolder named 03- followed by the four-digit year. It
                ' is created only when Caminho is empty; with a Caminho supplied nothing is
                ' created here.
                If Caminho = "" Then
                    CriarPasta(Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy"))
                End If

                ' Impressora picks the brand; DARUMA32, BEMATECH, SWEDA and ELGIN produce no files
                ' here and return False.
                If Impressora = "DARUMA32" Then

                    MsgBox("Alerta METODO DARUMA...!!!" & Chr(13) & Chr(13) & "Metodo não implementado, contate o administrador do sistema.", MsgBoxStyle.Critical, "TalroLio")

                ElseIf Impressora = "DARUMA" Then
                    Dim iCfgNome As String
                    Dim iCfgValor As String
                    Dim iDtInicial As String
                    Dim iDtFinal As String

                    ' Points the Daruma library's file and report output settings at the month
                    ' folder, under either the configured path or Caminho, so the generated files
                    ' land there; the trailing backslash is part of the stored value.
                    If Caminho = "" Then
                        iCfgNome = "START\LocalArquivos"
                        iCfgValor = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\"
                        regAlterarValor_Daruma(iCfgNome, iCfgValor)

                        iCfgNome = "START\LocalArquivosRelatorios"
                        iCfgValor = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\"
                        regAlterarValor_Daruma(iCfgNome, iCfgValor)
                    Else
                        iCfgNome = "START\LocalArquivos"
                        iCfgValor = Caminho & Format(CDate(DtInicio), "MM-yyyy") & "\"
                        regAlterarValor_Daruma(iCfgNome, iCfgValor)

                        iCfgNome = "START\LocalArquivosRelatorios"
                        iCfgValor = Caminho & Format(CDate(DtInicio), "MM-yyyy") & "\"
                        regAlterarValor_Daruma(iCfgNome, iCfgValor)
                    End If

                    ' Modelo picks the report set by name: 1 asks for NFP+NFPTDM, 2 adds TDM, 3
                    ' adds RZ and 4 adds SPED with the PIS and COFINS rates in brackets. Both
                    ' dates go as ddMMyyyy digits passed through LpNumero, with the fixed value
                    ' DATAM.
                    If Modelo = "1" Then
                        iCfgNome = "NFP+NFPTDM"
                        iCfgValor = "DATAM"
                        iDtInicial = LpNumero(Format(CDate(DtInicio), "ddMMyyyy"))
                        iDtFinal = LpNumero(Format(CDate(DtTermino), "ddMMyyyy"))
                        iRetorno = rGerarRelatorio_ECF_Daruma(iCfgNome, iCfgValor, iDtInicial, iDtFinal)
                    ElseIf Modelo = "2" Then
                        iCfgNome = "NFP+NFPTDM+TDM"
                        iCfgValor = "DATAM"
                        iDtInicial = LpNumero(Format(CDate(DtInicio), "ddMMyyyy"))
                        iDtFinal = LpNumero(Format(CDate(DtTermino), "ddMMyyyy"))
                        iRetorno = rGerarRelatorio_ECF_Daruma(iCfgNome, iCfgValor, iDtInicial, iDtFinal)
                    ElseIf Modelo = "3" Then
                        iCfgNome = "NFP+NFPTDM+TDM+RZ"
                        iCfgValor = "DATAM"
                        iDtInicial = LpNumero(Format(CDate(DtInicio), "ddMMyyyy"))
                        iDtFinal = LpNumero(Format(CDate(DtTermino), "ddMMyyyy"))
                        iRetorno = rGerarRelatorio_ECF_Daruma(iCfgNome, iCfgValor, iDtInicial, iDtFinal)
                    ElseIf Modelo = "4" Then
                        ' The rates are joined in their string form, so rates that render as 0.65
                        ' and 3 give NFP+NFPTDM+TDM+RZ+SPED[0.65;3].
                        iCfgNome = "NFP+NFPTDM+TDM+RZ+SPED[" & AliquotaPIS & ";" & AliquotaCOFINS & "]"
                        iCfgValor = "DATAM"
                        iDtInicial = LpNumero(Format(CDate(DtInicio), "ddMMyyyy"))
                        iDtFinal = LpNumero(Format(CDate(DtTermino), "ddMMyyyy"))
                        iRetorno = rGerarRelatorio_ECF_Daruma(iCfgNome, iCfgValor, iDtInicial, iDtFinal)
                    End If
                    ' Renames the SPED_DRM outputs to SPED_B.TXT and SPED_A.TXT; these paths are
                    ' always built from the configured Cupom path, not from Caminho, and a file
                    ' that is not there is skipped.
                    Application.DoEvents()
                    If File.Exists(Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\SPED_DRM_B.TXT") Then
                        Rename(Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\SPED_DRM_B.TXT", Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\SPED_B.TXT")
                    End If
                    If File.Exists(Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\SPED_DRM_A.TXT") Then
                        Rename(Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\SPED_DRM_A.TXT", Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\SPED_A.TXT")

                    End If

                    ' Status 1 means success and triggers InformacaoECF(); any other status still
                    ' counts as success when RetornoErro() returns True.
                    If iRetorno = 1 Then
                        InformacaoECF()
                        Gerar_ArquivoECF = True
                    ElseIf RetornoErro() = True Then
                        Gerar_ArquivoECF = True
                    Else
                        Gerar_ArquivoECF = False
                    End If

                ElseIf Impressora = "BEMATECH" Then
                    MsgBox("Alerta METODO BEMATECH...!!!" & Chr(13) & Chr(13) & "Metodo não implementado, contate o administrador do sistema.", MsgBoxStyle.Critical, "TalroLio")

                ElseIf Impressora = "EPSON" Then
                    Dim iCOOInicial As String
                    Dim iCOOFinal As String
                    Dim iTipoDownload As Integer
                    Dim sCaminho As String
                    Dim sCaminho1 As String

                    Application.DoEvents()
                    ' Despite their names, the COO variables carry the start and end dates as
                    ' ddMMyyyy digits here, and later hold file names too.
                    iCOOInicial = LpNumero(Format(CDate(DtInicio), "ddMMyyyy"))
                    iCOOFinal = LpNumero(Format(CDate(DtTermino), "ddMMyyyy"))
                    ' Download type 0 writes MF.bin and MFD.bin into the month folder under the
                    ' configured Cupom path; this branch does not use Caminho.
                    iTipoDownload = 0
                    sCaminho = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\MF.bin"
                    sCaminho1 = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\MFD.bin"
                    iRetorno = EPSON_Obter_Arquivos_Binarios(iCOOInicial, iCOOFinal, iTipoDownload, sCaminho, sCaminho1)
                    Application.DoEvents()
                    ' A non-zero status stops before the conversion steps, because those steps are
                    ' given the same two .bin paths.
                    If Not iRetorno = 0 Then
                        RetornoErro()
                        MsgBox("Erro ao gerar arquivo da Nota Fiscal Paulista.", MsgBoxStyle.Critical, "TalroLio")
                        Gerar_ArquivoECF = False
                        Exit Function
                    Else

                        ' First pass: base name TDM with iTipoMF 3. On status 0, the file named by
                        ' the base plus _CTP.txt is split twice, with modes 0 and 1, and neither
                        ' of those results is checked.
                        Dim sNomeARQGerado As String = ""
                        sNomeARQGerado = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\TDM"
                        iCOOInicial = LpNumero(Format(CDate(DtInicio), "ddMMyyyy"))
                        iCOOFinal = LpNumero(Format(CDate(DtTermino), "ddMMyyyy"))
                        ' Decimal.Zero converts implicitly to the Integer 0.
                        Dim iImpressora As Integer = Decimal.Zero
                        Dim iTipoGeracao As Integer = Decimal.Zero
                        Dim iTipoMF As Integer = 3
                        Dim iTipoTDM As Integer = Decimal.Zero
                        sCaminho = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\MF.bin"
                        sCaminho1 = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\MFD.bin"
                        iRetorno = EPSON_Obter_Dados_Arquivos_MF_MFD(iCOOInicial, iCOOFinal, iImpressora, iTipoGeracao, iTipoMF, iTipoTDM, sNomeARQGerado, sCaminho, sCaminho1)
                        If iRetorno = 0 Then
                            iCOOInicial = sNomeARQGerado & "_CTP.txt"
                            iRetorno = EPSON_Obter_AtoCOTEPE_SeparadoEX(iCOOInicial, 0)

                            iCOOInicial = sNomeARQGerado & "_CTP.txt"
                            iRetorno = EPSON_Obter_AtoCOTEPE_SeparadoEX(iCOOInicial, 1)

                            ' Second pass repeats the extraction with base name CAT52 and iTipoMF
                            ' 2, then splits CAT52_CTP.txt with mode 0 only.
                            sNomeARQGerado = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\CAT52"
                            iCOOInicial = LpNumero(Format(CDate(DtInicio), "ddMMyyyy"))
                            iCOOFinal = LpNumero(Format(CDate(DtTermino), "ddMMyyyy"))
                            Dim iImpressoracat As Integer = Decimal.Zero
                            Dim iTipoGeracaocat As Integer = Decimal.Zero
                            Dim iTipoMFcat As Integer = 2
                            Dim iTipoTDMcat As Integer = Decimal.Zero
                            sCaminho = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\MF.bin"
                            sCaminho1 = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\MFD.bin"
                            iRetorno = EPSON_Obter_Dados_Arquivos_MF_MFD(iCOOInicial, iCOOFinal, iImpressoracat, iTipoGeracaocat, iTipoMFcat, iTipoTDMcat, sNomeARQGerado, sCaminho, sCaminho1)
                            If iRetorno = 0 Then
                                iCOOInicial = sNomeARQGerado & "_CTP.txt"
                                iRetorno = EPSON_Obter_AtoCOTEPE_SeparadoEX(iCOOInicial, 0)
                            End If

                            ' Set as soon as the first pass succeeded, whatever the CAT52 status;
                            ' a failed first pass leaves the False set at the start.
                            Gerar_ArquivoECF = True
                        End If

                    End If

                ElseIf Impressora = "DATAREGIS" Then

                    ' Walks day by day from DtInicio through DtTermino inclusive, writing one
                    ' AC-ddMMyyyy.TXT per day into that day's month folder, so a three-day range
                    ' makes three calls and shows three message boxes. Only the start month's
                    ' folder is created above.
                    Do While CDate(DtInicio) <= CDate(DtTermino)
                        Dim iArquivosComandoMF As String
                        Dim iDataInicial As String

                        iArquivosComandoMF = Configurar("Caminho", "Cupom", "", False) & Format(CDate(DtInicio), "MM-yyyy") & "\" & "AC-" & Format(CDate(DtInicio), "ddMMyyyy") & ".TXT"
                        iDataInicial = Format(CDate(DtInicio), "dd/MM/yyyy")
                        iRetorno = Gera_AtoCotepe1704(Porta, Modelo, iArquivosComandoMF, iDataInicial)
                        ' DtInicio moves on before the status is reported, so the loop condition
                        ' sees the next day; the Date result is stored back into the String
                        ' parameter and CDate parses it again on each pass.
                        DtInicio = DateAdd(DateInterval.Day, 1, CDate(DtInicio))
                        ' Status 0 is success; codes -1 to -12 map to fixed messages and any other
                        ' value shows as unknown. Every day's status is shown, and the loop
                        ' continues whatever it was.
                        If iRetorno = 0 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Arquivo ATO COTEPE 17/04 gerado com sucesso.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -1 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Erro ao executar comando EmiteLeituraX.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -2 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Erro ao executar comando EmiteLeituraMF.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -3 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Erro ao executar comando EmiteLeituraFitaDetalhe.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -4 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Comando Inexistente.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -5 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Erro ao obter dados de impressão.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -6 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Erro ao acessar o arquivo.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -7 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Erro ao executar comando.Data inválida.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -8 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Não existe redução executada na data informada.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -9 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Modelo não permitido.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -10 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Comando inválido.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -11 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Biblioteca não foi encontrada.", MsgBoxStyle.Information, "TalroLio")
                        ElseIf iRetorno = -12 Then
                            MsgBox("Erro número: " & (iRetorno) & " - Sem Sinal de CTS.", MsgBoxStyle.Information, "TalroLio")
                        Else
                            MsgBox(iRetorno & " - Erro Desconhecido.", MsgBoxStyle.Information, "TalroLio")
                        End If
                    Loop

                ElseIf Impressora = "SWEDA" Then


                ElseIf Impressora = "ELGIN" Then

                End If
            Catch Ex As Exception

                ' Any exception, including a CDate failure on an unparsable date, ends here with
                ' False. The message shows Err.Number and Err.Description, which the runtime fills
                ' from the caught exception.
                Gerar_ArquivoECF = False

                MsgBox("Erro ao enviar a Função GERAR Nota Fiscal Paulista." & _
                       Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")

            End Try

        End Function

#End Region

#Region "TIPOS DE COMUNICAÇÃO ECF - DOS DOCUMENTOS NÃO FISCAIS "

        ''' <summary>
        ''' Prints free text on DARUMA32 and DARUMA only; every other brand returns False without
        ''' any print call.
        ''' </summary>
        Public Function Enviar_Texto(Optional ByVal Texto As String = "") As Boolean Implements TalroLioECF.Enviar_Texto
            Try

                ' Same retry loop as the export, but declining returns False without showing a
                ' message.
                Do While Not Ligada()
                    If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & Chr(13) & Chr(13) & _
                           "Momento: Antes de enviar a mensagem para o Comprovante Vinculado.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio") = MsgBoxResult.No Then
                        Return False
                    End If
                    Tempo(2000)
                Loop

                ' DARUMA32 sends Texto as a TEF reply with the fixed type CARTAO and position 0;
                ' only status 1 counts as success.
                If Impressora = "DARUMA32" Then
                    Dim Tipo As String = "CARTAO"
                    Dim Posição As String = "0"
                    iRetorno = Daruma_TEF_ImprimirResposta(Texto, Tipo, Posição)
                    If iRetorno = 1 Then
                        Enviar_Texto = True
                    Else
                        Enviar_Texto = False
                        Exit Function
                    End If
                ElseIf Impressora = "DARUMA" Then
                    ' DARUMA accepts status 1, or any status for which RetornoErro() returns True.
                    iRetorno = iCCDImprimirArquivo_ECF_Daruma(Texto)
                    If iRetorno = 1 Then
                        Enviar_Texto = True
                    ElseIf RetornoErro() = True Then
                        Enviar_Texto = True
                    Else
                        Enviar_Texto = False
                    End If
                ElseIf Impressora = "BEMATECH" Then
                    Enviar_Texto = False
                ElseIf Impressora = "EPSON" Then
                    Enviar_Texto = False
                ElseIf Impressora = "DATAREGIS" Then
                    Enviar_Texto = False
                ElseIf Impressora = "SWEDA" Then
                    Enviar_Texto = False
                ElseIf Impressora = "ELGIN" Then
                    Enviar_Texto = False
                End If
            Catch ex As Exception
                ' Nothing is assigned here, so after the message the function returns the Boolean
                ' default False, as it also does when Impressora matches no branch.
                MsgBox("Erro ao enviar o comando Enviar Texto: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
            End Try
        End Function

#End Region

#Region "NFC-e - Nota Fiscal de Consumidor Eletrônica"

#End Region

#End Region

End Class
