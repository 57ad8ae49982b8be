' Drives the fiscal printer for the cash drawer, the paper cutter, daylight saving time, the X
' reading and the Z reduction. Each command goes to the vendor driver routine chosen by the brand
' string in Impressora. Most commands store the raw driver code in the shared iRetorno field,
' which Retorno_OK, the inline checks or RetornoErro then read, so a command and its check must
' run back to back. HorarioVerao, Leitura_X and Z_Reducao consult Ligada before sending anything,
' and Z_Reducao also needs Status_Cupom to find no open coupon. Settings such as the cutter switch
' and the PAF folder are read through Registro.
Imports System.IO

Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao
    Implements TalroLioECF

    Public PAF As Alsalia_PAF

    ''' <summary>
    ''' True when iRetorno holds the brand's success code: 0 for EPSON and DATAREGIS, 1 for the others.
    ''' </summary>
    Private Function Retorno_OK() As Boolean
        ' For example, an EPSON driver returning 0 gives True, while a BEMATECH driver returning 0
        ' gives False; a brand not named on this line is judged against 1.
        If Impressora = "EPSON" Or Impressora = "DATAREGIS" Then Return iRetorno = 0
        Return iRetorno = 1
    End Function

    ''' <summary>
    ''' With TemGaveta False nothing is sent and the function returns its default False, so a False
    ''' result can mean "no drawer" as well as a failed command.
    ''' </summary>
    Public Function Abrir_Gaveta(Optional ByVal TemGaveta As Boolean = False) As Boolean Implements TalroLioECF.Abrir_Gaveta
        If TemGaveta = True Then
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

            ' Success is judged per brand through Retorno_OK, since EPSON and DATAREGIS report 0
            ' on success and the other brands report 1.
            Abrir_Gaveta = Retorno_OK()

        End If
    End Function


    ''' <summary>
    ''' Cutter command gated by the registry: when the Guilhotina value under Cupom is "0", the
    ''' function exits before any driver call and returns its default False.
    ''' </summary>
    Public Function Guilhotina() As Boolean Implements TalroLioECF.Guilhotina

        'Imprimir o Guilhotina
        If Registro("Guilhotina", "", "Cupom", False) = "0" Then Exit Function

        If Impressora = "DARUMA32" Then

            iRetorno = Daruma_FIMFD_AcionarGuilhotina()

        ElseIf Impressora = "DARUMA" Then

            Dim Param2 As String = "0"
            iRetorno = eAcionarGuilhotina_ECF_Daruma(Param2)

        ElseIf Impressora = "BEMATECH" Then

            iRetorno = Bematech_FI_AcionaGuilhotinaMFD("1")

        ElseIf Impressora = "EPSON" Then

            iRetorno = EPSON_Impressora_Cortar_Papel()

        ElseIf Impressora = "DATAREGIS" Then

            iRetorno = DataRegis_CortaPapel(CanalSerial, "1")

        ElseIf Impressora = "SWEDA" Then

            iRetorno = ECF_VerificaFlagCorteMFD("1")

        ElseIf Impressora = "ELGIN" Then

            iRetorno = Elgin_AcionaGuilhotinaMFD("1")

        End If

        Guilhotina = Retorno_OK()

    End Function
    ''' <summary>
    ''' Uses the same brand dispatch as Guilhotina but is gated by the caller's TemGuilhotina flag
    ''' instead of the registry; with False it sends nothing and returns False.
    ''' </summary>
    Public Function Enviar_Guilhotina(Optional ByVal TemGuilhotina As Boolean = False) As Boolean Implements TalroLioECF.Enviar_Guilhotina
        'Imprimir o Guilhotina
        If TemGuilhotina = True Then

            If Impressora = "DARUMA32" Then

                iRetorno = Daruma_FIMFD_AcionarGuilhotina()

            ElseIf Impressora = "DARUMA" Then

                Dim Param2 As String = "0"
                iRetorno = eAcionarGuilhotina_ECF_Daruma(Param2)

            ElseIf Impressora = "BEMATECH" Then

                iRetorno = Bematech_FI_AcionaGuilhotinaMFD("1")

            ElseIf Impressora = "EPSON" Then

                iRetorno = EPSON_Impressora_Cortar_Papel()

            ElseIf Impressora = "DATAREGIS" Then

                iRetorno = DataRegis_CortaPapel(CanalSerial, "1")

            ElseIf Impressora = "SWEDA" Then

                iRetorno = ECF_VerificaFlagCorteMFD("1")

            ElseIf Impressora = "ELGIN" Then

                iRetorno = Elgin_AcionaGuilhotinaMFD("1")

            End If

            Enviar_Guilhotina = Retorno_OK()

        End If
    End Function


    ''' <summary>
    ''' Keeps asking the operator while Ligada reports the printer off, waiting with Tempo(2000)
    ''' between tries; if the operator declines, the function ends with the Integer default 0 and no
    ''' command is sent.
    ''' </summary>
    Public Function HorarioVerao() As Integer Implements TalroLioECF.HorarioVerao
        While Not Ligada()
            If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de Programar o Horario de Verão.", vbYesNo + MsgBoxStyle.Question, "TalroLio") = vbNo Then
                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Exit Function
            End If
            Tempo(2000)
        End While
        If Impressora = "DARUMA32" Then

            iRetorno = Daruma_FI_ProgramaHorarioVerao() 'Ligar o horário de verão

        ElseIf Impressora = "DARUMA" Then

            iRetorno = confHabilitarHorarioVerao_ECF_Daruma() 'Tenta ativar o horario de verão

        ElseIf Impressora = "BEMATECH" Then

            iRetorno = Bematech_FI_ProgramaHorarioVerao() 'Tenta ativar o horario de verão

        ElseIf Impressora = "EPSON" Then

            iRetorno = EPSON_Config_Horario_Verao_Habilita()

        ElseIf Impressora = "DATAREGIS" Then

            ' DATAREGIS stores its driver result in iRetorno like the other brands.
            iRetorno = DataRegis_AcertaHorarioVerao(CanalSerial, "")

        ElseIf Impressora = "SWEDA" Then

            iRetorno = ECF_ProgramaHorarioVerao()

        ElseIf Impressora = "ELGIN" Then

            iRetorno = Elgin_ProgramaHorarioVerao()

        End If

        ' Returns the raw driver code instead of a Boolean, so the caller must apply the brand
        ' rule itself: 0 means success for EPSON and DATAREGIS, and 1 means success for the rest.
        HorarioVerao = iRetorno

    End Function
    ''' <summary>
    ''' Local = 0 has the printer print the X reading; any other value uses each brand's serial or
    ''' save variant. For BEMATECH and ELGIN that variant ends by moving the driver's output file
    ''' into the PAF folder. The operator confirms first, and may go on even when Ligada reports the
    ''' printer off. The DATAREGIS branch ignores Local.
    ''' </summary>
    Public Function Leitura_X(Optional ByVal Local As Integer = 0) As Boolean Implements TalroLioECF.Leitura_X

        If MsgBox("Deseja enviar Leitura X para o ECF ?", vbQuestion + vbYesNo, "TalroLio") = vbNo Then Return False

        If Not Ligada() Then
            If MsgBox("ECF desligado no comando Leitura X." & vbCr & vbCr & "Deseja continuar mesmo assim ?", vbQuestion + vbYesNo, "TalroLio") = vbNo Then Return False
            Tempo(2000)
        End If

        If Impressora = "DARUMA32" Then

            If Local = 0 Then   'Usar Registro
                iRetorno = Daruma_FI_LeituraX()
            Else
                'Define o caminho dos arquivos
                Dim cFile As String = Registro("Local", "", "PAF", False)
                ' Points the Daruma driver at the PAF folder taken from Registro before the serial
                ' reading is requested; only the reading's return code is checked afterwards.
                iRetorno = Daruma_Registry_Path(cFile)
                iRetorno = Daruma_FI_LeituraXSerial()
            End If

            If iRetorno = 1 Then
                Leitura_X = True
            Else
                Leitura_X = False
                RetornoErro()
            End If

        ElseIf Impressora = "DARUMA" Then

            If Local = 0 Then   'Usar Registro
                iRetorno = iLeituraX_ECF_Daruma()
            Else
                iRetorno = rLeituraX_ECF_Daruma()
            End If

            ' Unlike the other branches, a DARUMA failure returns whatever RetornoErro returns, so
            ' this call can still report True after a failed reading.
            If iRetorno = 1 Then
                Leitura_X = True
            Else
                If RetornoErro() = True Then
                    Return True
                Else
                    Return False
                End If
            End If

        ElseIf Impressora = "BEMATECH" Then

            If Local = 0 Then   'Usar Registro
                iRetorno = Bematech_FI_LeituraX() 'Imprime a Leitura X
            Else
                iRetorno = Bematech_FI_LeituraXSerial()
                If iRetorno = 1 Then
                    ' File.Move throws when the destination already exists, so any older
                    ' Retorno.txt is deleted first; the move only happens when the serial reading
                    ' returned 1.
                    If File.Exists(Registro("Local", "", "PAF", False) & "\Retorno.txt") = True Then
                        File.Delete(Registro("Local", "", "PAF", False) & "\Retorno.txt")
                    End If
                    File.Move("C:\Retorno.TXT", Registro("Local", "", "PAF", False) & "\Retorno.txt")
                End If
            End If

            If iRetorno = 1 Then
                Leitura_X = True
            Else
                Leitura_X = False
                RetornoErro()
            End If

        ElseIf Impressora = "EPSON" Then

            If Local = 0 Then   'Usar Registro
                iRetorno = EPSON_RelatorioFiscal_LeituraX()
            Else
                ' EPSON saves the reading to this fixed path, and unlike the BEMATECH and ELGIN
                ' branches the file is not moved into the PAF folder.
                Dim cFile As String = "C:\LeituraX.txt"

                iRetorno = EPSON_RelatorioFiscal_Salvar_LeituraX(cFile)

            End If

            If iRetorno = 0 Then
                Leitura_X = True
            Else
                Leitura_X = False
                RetornoErro()
            End If

        ElseIf Impressora = "DATAREGIS" Then

            ' DATAREGIS has a single call whatever Local holds, takes the serial channel, and
            ' counts 0 as success.
            iRetorno = DataRegis_EmiteLeituraX(CanalSerial, "I", "N", "")

            If iRetorno = 0 Then
                Leitura_X = True
            Else
                Leitura_X = False
                RetornoErro()
            End If

        ElseIf Impressora = "SWEDA" Then

            If Local = 0 Then   'Usar Registro
                iRetorno = ECF_LeituraX()
            Else
                iRetorno = ECF_LeituraXSerial()
            End If

            If iRetorno = 1 Then
                Leitura_X = True
            Else
                Leitura_X = False
                RetornoErro()
            End If

        ElseIf Impressora = "ELGIN" Then

            If Local = 0 Then   'Usar Registro
                iRetorno = Elgin_LeituraX() 'Imprime a Leitura X
            Else
                iRetorno = Elgin_LeituraXSerial()
                If iRetorno = 1 Then
                    If File.Exists(Registro("Local", "", "PAF", False) & "\Retorno.txt") = True Then
                        File.Delete(Registro("Local", "", "PAF", False) & "\Retorno.txt")
                    End If
                    ' ELGIN's output comes from C:\IMPRESSAO.TXT but lands under the same
                    ' Retorno.txt name as the BEMATECH file, so each serial reading replaces the
                    ' previous one in the PAF folder.
                    File.Move("C:\IMPRESSAO.TXT", Registro("Local", "", "PAF", False) & "\Retorno.txt")
                End If

            End If

            If iRetorno = 1 Then
                Leitura_X = True
            Else
                Leitura_X = False
                RetornoErro()
            End If

        End If

    End Function
    ''' <summary>
    ''' Returns True only when the brand's status call returns 1. EPSON and DATAREGIS are reported
    ''' as on without asking the driver, and they leave iRetorno untouched. A brand not listed here
    ''' falls through to the default False.
    ''' </summary>
    Public Function Ligada() As Boolean Implements TalroLioECF.Ligada
        If Impressora = "DARUMA32" Then

            iRetorno = Daruma_FI_VerificaImpressoraLigada()
            If iRetorno = 1 Then
                Ligada = True
            Else
                Ligada = False
            End If

        ElseIf Impressora = "DARUMA" Then

            iRetorno = rVerificarImpressoraLigada_ECF_Daruma()
            If iRetorno = 1 Then
                Ligada = True
            Else
                Ligada = False
            End If

        ElseIf Impressora = "BEMATECH" Then

            iRetorno = Bematech_FI_VerificaImpressoraLigada()
            If iRetorno = 1 Then
                Ligada = True
            Else
                Ligada = False
            End If

        ElseIf Impressora = "EPSON" Then

            Ligada = True

        ElseIf Impressora = "DATAREGIS" Then

            Ligada = True

        ElseIf Impressora = "SWEDA" Then

            iRetorno = ECF_VerificaImpressoraLigada()
            If iRetorno = 1 Then
                Ligada = True
            Else
                Ligada = False
            End If


        ElseIf Impressora = "ELGIN" Then

            iRetorno = Elgin_VerificaImpressoraLigada()
            '---------Valores obtidos atraves da função Elgin_TraduzirErroEx() --------
            'Se o valor de iRetorno for 1 então o problema está correto e ligado
            '1 A Impressora ELGIN está ligada
            '0 Erro na execução da funçao
            '-2 Param inválido ECF_NAO_CONTEM_RW
            'Se o valor de iRetorno for diferente de 1 significa que há erro na comunicação com a a impressora
            '-4 Arquivo Elgin.ini não foi encontrado
            '-5 Erro ao abrir a porta de comunicação
            '-6 Time Out
            '-50 NO SERIAL INVALIDO

            '---------Tratamento manual destes erros:  
            If iRetorno = 0 Then
                Ligada = False
                MsgBox("Erro na execução da função com o ECF Elgin.", vbCritical + vbOKOnly, "TalroLio")
            ElseIf iRetorno = 1 Then
                Ligada = True
            ElseIf iRetorno = -4 Then
                Ligada = False
                MsgBox("O arquivo de inicialização Elgin.ini não foi encontrado no diretório de sistema do Windows.", vbCritical + vbOKOnly, "TalroLio")
            ElseIf iRetorno = -5 Then
                Ligada = False
                MsgBox("Erro ao abrir a porta de comunicação.", vbCritical + vbOKOnly, "TalroLio")
            ElseIf iRetorno = -6 Then
                ' A timeout (-6) gives False with no message, so the retry loops in HorarioVerao
                ' and Z_Reducao show only their own prompt. Codes not matched here, for example
                ' -2, also leave the default False and show nothing.
                Ligada = False
            ElseIf iRetorno = -50 Then
                Ligada = False
                MsgBox("Número de série inválido.", vbCritical + vbOKOnly, "TalroLio")
            End If

        End If

    End Function
    ''' <summary>
    ''' The steps run in a fixed order: power loop, open-coupon check, operator confirmation, then
    ''' the brand's reduction command. Declining or failing at any of the first three returns False
    ''' with nothing sent to the printer.
    ''' </summary>
    Public Function Z_Reducao(Optional ByVal Minuto As String = "") As Boolean Implements TalroLioECF.Z_Reducao

        Try
            ' Lets pending window messages run before the modal prompts and the driver calls that
            ' follow.
            Application.DoEvents()

            While Not Ligada()
                If MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar a emissão da Redução Z.", vbYesNo + MsgBoxStyle.Question, "TalroLio") = vbNo Then
                    MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                    Z_Reducao = False
                    Exit Function
                End If
                ' Same retry pattern as HorarioVerao: each "Yes" waits with Tempo(2000) and asks
                ' Ligada again, and "No" ends the function with False.
                Tempo(2000)
            End While

            'Realizar a Busca de cupom aberto
            If Status_Cupom() = True Then
                MsgBox("Encontrado um documento aberto." & vbCr & vbCr & "Você precisa cancelar o CUPOM ABERTO.", MsgBoxStyle.Information, "TalroLio")
                Z_Reducao = False
                Exit Function
            End If

            ' The prompt warns that the reduction locks the ECF until 00:00, so this confirmation
            ' is the last point at which the operator can back out.
            If MsgBox("Emissão de REDUÇÃO Z...!!!" & vbCr & vbCr & "Está operação irá bloquear o ECF até as 00:00 horas." & vbCr & vbCr & "Você deseja mesmo assim realizar a emissão da Redução Z ?", vbQuestion + vbYesNo, "TalroLio") = vbNo Then
                Z_Reducao = False
                Exit Function
            End If

            If Impressora = "DARUMA32" Then

                Dim TempoParalisadoICMS As String = ""
                Dim TempoParalisadoISSQN As String = ""

                iRetorno = Daruma_FI_ReducaoZ(TempoParalisadoICMS, TempoParalisadoISSQN)
                If iRetorno = 1 Then
                    Z_Reducao = True
                Else
                    Z_Reducao = False
                    RetornoErro()
                End If

            ElseIf Impressora = "DARUMA" Then
                ' Before the reduction, the Daruma registry key ECF\RetornarAvisoErro is set to
                ' "1" through regAlterarValor_Daruma. The two variables are then emptied and
                ' reused as the reduction's arguments, and only the reduction's return code is
                ' tested.
                Dim TempoParalisadoICMS As String = "ECF\RetornarAvisoErro"
                Dim TempoParalisadoISSQN As String = "1"
                iRetorno = regAlterarValor_Daruma(TempoParalisadoICMS, TempoParalisadoISSQN)
                TempoParalisadoICMS = ""
                TempoParalisadoISSQN = ""
                iRetorno = iReducaoZ_ECF_Daruma(TempoParalisadoICMS, TempoParalisadoISSQN)
                If iRetorno = 1 Then
                    Z_Reducao = True
                Else
                    'Mensagem de Pergunta -> Se for sim retorna True se for não False
                    If RetornoErro() = True Then
                        Z_Reducao = True
                    Else
                        Z_Reducao = False
                    End If
                End If

            ElseIf Impressora = "BEMATECH" Then

                Dim TempoParalisadoICMS As String = ""
                Dim TempoParalisadoISSQN As String = ""
                iRetorno = Bematech_FI_ReducaoZ(TempoParalisadoICMS, TempoParalisadoISSQN)
                If iRetorno = 1 Then
                    Z_Reducao = True
                Else
                    Z_Reducao = False
                    RetornoErro()
                End If

            ElseIf Impressora = "EPSON" Then

                Dim TempoParalisadoICMS As String = ""
                Dim TempoParalisadoISSQN As String = ""
                ' EPSON's reduction also takes iTotaisDispensados, passed as 2, and a status
                ' string; only the return value, with 0 as success, decides the result.
                Dim iTotaisDispensados As Integer = 2
                Dim strStatus As String = ""
                iRetorno = EPSON_RelatorioFiscal_RZ(TempoParalisadoICMS, TempoParalisadoISSQN, iTotaisDispensados, strStatus)

                If iRetorno = 0 Then
                    Z_Reducao = True
                Else
                    Z_Reducao = False
                    RetornoErro()
                End If


            ElseIf Impressora = "DATAREGIS" Then

                iRetorno = DataRegis_EmiteReducaoZ(CanalSerial, "", "")
                If iRetorno = 0 Then
                    Z_Reducao = True
                Else
                    Z_Reducao = False
                    RetornoErro()
                    ' Exit Function here gives the same result as falling through, since nothing
                    ' runs after the brand branches.
                    Exit Function
                End If

            ElseIf Impressora = "SWEDA" Then

                Dim TempoParalisadoICMS As String = ""
                Dim TempoParalisadoISSQN As String = ""
                iRetorno = ECF_ReducaoZ(TempoParalisadoICMS, TempoParalisadoISSQN)
                If iRetorno = 1 Then
                    Z_Reducao = True
                Else
                    Z_Reducao = False
                    RetornoErro()
                End If

            ElseIf Impressora = "ELGIN" Then

                Dim TempoParalisadoICMS As String = ""
                Dim TempoParalisadoISSQN As String = ""
                iRetorno = Elgin_ReducaoZ(TempoParalisadoICMS, TempoParalisadoISSQN)
                If iRetorno = 1 Then
                    Z_Reducao = True
                Else
                    Z_Reducao = False
                    RetornoErro()
                End If

            End If


        Catch em As Exception
            ' Any exception raised in the prompts or driver calls becomes a False result plus a
            ' critical message built from Err, which VB fills from the caught exception.
            Z_Reducao = False
            MsgBox("Erro no sistema número: " & Err.Number & vbCr & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
End Class
