' Drives several fiscal printer models through one interface: each public method tests the shared
' Impressora string and calls that model's own library routine, storing the returned code in the
' shared iRetorno field. Sintegra file generation, printing a text line into a management report
' or a linked non-fiscal receipt, and fiscal memory readings all follow this dispatch. The three
' printing methods first loop on Ligada(), asking the user to retry while the printer is off.
' Return codes are turned into message boxes or handed to RetornoErro, and a model string with no
' matching branch ends in False.
Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao

    ''' <summary>
    ''' Returns True only when the selected model's report call returns 1; every other outcome shows
    ''' a message or defers to an error routine, then reaches the final Return False. Inicio and
    ''' Final bound the range read from memory, the remaining parameters feed the report header, and
    ''' Opcao and the two file variables are scratch values shared across branches.
    ''' </summary>
    Public Function Gerar_Sintegra(ByVal Razao As String, ByVal Inicio As String, ByVal Final As String, ByVal Mes As String, ByVal Ano As String, ByVal Municipio As String, ByVal Fax As String, ByVal Cod_Convenio As String, ByVal Cod_Natureza As String, ByVal Cod_Finalidade As String, ByVal Logradouro As String, ByVal Numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal CEP As String, ByVal Contato As String, ByVal Telefone As String) As Boolean Implements TalroLioECF.Gerar_Sintegra
        Dim Opcao As Integer
        Dim file_origem, file_destino As String

        If Impressora = "DARUMA" Then
        ElseIf Impressora = "DARUMA32" Then
            Inicio = LpNumero(Inicio)
            Final = LpNumero(Final)
            ' Both range arguments have been passed through LpNumero before this call, and no
            ' output path is given here.
            iRetorno = Daruma_Sintegra_GerarRegistrosArq(Inicio, Final, Municipio, Fax, Cod_Convenio, Cod_Natureza, Cod_Finalidade, Logradouro, Numero, Complemento, Bairro, CEP, Contato, Telefone)
            ' 1 is success; 0, -2, -52 and -11 each get a fixed message, -27 goes to
            ' RetornoDaruma, and any other code falls through to Return False with no message.
            If iRetorno = 1 Then
                Return True
            ElseIf iRetorno = 0 Then
                MsgBox("Erro em arquivos binarios.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -2 Then
                MsgBox("Datas invalidas.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -52 Then
                MsgBox("Erro de abertura de arquivos.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -11 Then
                MsgBox("Comando incompativel.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -27 Then
                RetornoDaruma()
            End If
        ElseIf Impressora = "BEMATECH" Then
            Dim Arquivo, Tipo, Usuario As String
            Dim cMes, cAno, cRazao, cEndereco, cNumero, cComplemento, cBairro, cCidade, cCEP, cTelefone, cFax, cContato As String
            Usuario = "1"
            ' Extended-return mode is switched on before the download; its code is overwritten by
            ' the next call, so its outcome is never checked on its own.
            iRetorno = Bematech_FI_HabilitaDesabilitaRetornoEstendidoMFD(Usuario)
            ' The dump path is Registro's PAF value with the file name appended directly and no
            ' separator added; the same expression is rebuilt below as the report's source, so the
            ' two must stay identical.
            Arquivo = Registro("Local", "", "PAF", False) & "ArquivoMFD.MFD"
            Tipo = "1"
            Usuario = "1"
            ' The download must run before either report call, because both read the file named in
            ' Arquivo; Inicio and Final are passed as received, without the LpNumero step used in
            ' the DARUMA32 branch.
            iRetorno = Bematech_FI_DownloadMFD(Arquivo, Tipo, Inicio, Final, Usuario)
            '******************************************************************************
            file_origem = Registro("Local", "", "PAF", False) & "ArquivoMFD.MFD"
            file_destino = "C:\SINTEGRA.TXT"
            ' These fixed values are all reassigned below before any call reads them, and none of
            ' them come from the method's parameters.
            cMes = "02"
            cAno = "2011"
            cRazao = "BEMATECH S/A"
            cEndereco = "Estrada de Santa Candida"
            cNumero = "263"
            cComplemento = "Industria"
            cBairro = "Santa Candida"
            cCidade = "Curitiba"
            cCEP = "82630490"
            cTelefone = "41 351-2700"
            cFax = "41 351-2863"
            cContato = "Fulano de Tal"
            '******************************************************************************
            Opcao = 1
            cMes = "01"
            cAno = "2011"
            cRazao = "BEMATECH S/A"
            cEndereco = "Estrada de Santa Candida"
            cNumero = "263"
            cComplemento = "Industria"
            cBairro = "Santa Candida"
            cCidade = "Curitiba"
            cCEP = "82630490"
            cTelefone = "41 351-2700"
            cFax = "41 351-2863"
            cContato = "Fulano de Tal"
            ' This Opcao 1 call uses the fixed values above rather than the caller's data; its
            ' return code is replaced by the Opcao 63 call, so it never decides the method's
            ' result.
            iRetorno = Bematech_FI_GeraRelatorioSintegraMFD(Opcao, file_origem, file_destino, cMes, cAno, cRazao, cEndereco, cNumero, cComplemento, cBairro, cCidade, cCEP, cTelefone, cFax, cContato)
            '******************************************************************************
            Opcao = 63
            file_origem = Registro("Local", "", "PAF", False) & "ArquivoMFD.MFD"
            file_destino = "C:\SINTEGRA.TXT"
            ' Only this call's iRetorno is examined below; it names the same source and
            ' destination files as the previous call but passes the caller's month, year, name and
            ' address fields.
            iRetorno = Bematech_FI_GeraRelatorioSintegraMFD(Opcao, file_origem, file_destino, Mes, Ano, Razao, Logradouro, Numero, Complemento, Bairro, Municipio, CEP, Telefone, Fax, Contato)
            '******************************************************************************
            If iRetorno = 1 Then
                Return True
            ElseIf iRetorno = 0 Then
                MsgBox("Erro de comunicação.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -1 Then
                MsgBox("Erro de execução da função.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -2 Then
                MsgBox("Parâmetro inválido.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -4 Then
                MsgBox("Arquivo ini não encontrado ou parâmetro inválido para o nome da porta.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -5 Then
                MsgBox("Erro ao abrir a porta de comunicação.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -27 Then
                RetornoErro()
            End If
        ElseIf Impressora = "EPSON" Then
        ElseIf Impressora = "DATAREGIS" Then
        ElseIf Impressora = "SWEDA" Then
            ' No MFD download precedes this call: the library receives only the destination file
            ' and the caller's data, and the same code table as the branch above is applied.
            Opcao = 63
            file_destino = "C:\Sintegra.TXT"
            iRetorno = ECF_RelatorioSintegraMFD(Opcao, file_destino, Mes, Ano, Razao, Logradouro, Numero, Complemento, Bairro, Municipio, CEP, Telefone, Fax, Contato)
            If iRetorno = 1 Then
                Return True
            ElseIf iRetorno = 0 Then
                MsgBox("Erro de comunicação.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -1 Then
                MsgBox("Erro de execução da função.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -2 Then
                MsgBox("Parâmetro inválido.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -4 Then
                MsgBox("Arquivo ini não encontrado ou parâmetro inválido para o nome da porta.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -5 Then
                MsgBox("Erro ao abrir a porta de comunicação.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -27 Then
                RetornoErro()
            End If
        ElseIf Impressora = "ELGIN" Then
            ' Same flow and return-code table as the SWEDA branch, through this model's own report
            ' routine.
            Opcao = 63
            file_destino = "C:\Sintegra.TXT"
            iRetorno = Elgin_RelatorioSintegraMFD(Opcao, file_destino, Mes, Ano, Razao, Logradouro, Numero, Complemento, Bairro, Municipio, CEP, Telefone, Fax, Contato)
            If iRetorno = 1 Then
                Return True
            ElseIf iRetorno = 0 Then
                MsgBox("Erro de comunicação.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -1 Then
                MsgBox("Erro de execução da função.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -2 Then
                MsgBox("Parâmetro inválido.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -4 Then
                MsgBox("Arquivo ini não encontrado ou parâmetro inválido para o nome da porta.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -5 Then
                MsgBox("Erro ao abrir a porta de comunicação.", MsgBoxStyle.Critical, "TalroLio")
            ElseIf iRetorno = -27 Then
                RetornoErro()
            End If
        End If
        ' Reached by a model string with no branch, by the branches with empty bodies, and by any
        ' return code other than 1, so all of these report False.
        Return False
    End Function

    ''' <summary>
    ''' Prints one line into the selected model's management report. An empty Mensagem still sends a
    ''' line terminator to every model except EPSON, which receives the text with nothing appended.
    ''' </summary>
    Public Function Texto_Gerencial(Optional ByVal Mensagem As String = "") As Boolean Implements TalroLioECF.Texto_Gerencial

        ' Polls Ligada() until the printer answers; each Yes waits via Tempo(2000) and checks
        ' again, so the loop ends only when Ligada() returns True or the user answers No, which
        ' returns False before anything is sent.
        While Not Ligada()
            Dim Resposta2 As MsgBoxResult = MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar a mensagem para o Relatório Gerencial.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio")
            If Resposta2 = MsgBoxResult.No Then
                Return False
            Else
                Tempo(2000)
            End If
        End While

        Dim Texto As String
        ' Success is 1 for the DARUMA32, DARUMA, BEMATECH, SWEDA and ELGIN calls but 0 for EPSON
        ' and DATAREGIS, so each branch tests its own value.
        If Impressora = "DARUMA32" Then
            Texto = Mensagem & vbCrLf
            iRetorno = Daruma_FI_RelatorioGerencial(Texto)
            If iRetorno = 1 Then
                Return True
            Else
                ' After RetornoErro runs, the Papel field alone decides the result: when it is
                ' True the method reports success even though the call did not return 1.
                RetornoErro()
                If Papel = False Then
                    Return False
                Else
                    Return True
                End If
            End If
        ElseIf Impressora = "DARUMA" Then
            Texto = Mensagem & vbCrLf
            iRetorno = iRGImprimirTexto_ECF_Daruma(Texto)
            If iRetorno = 1 Then
                Return True
            Else
                ' RetornoErro's Boolean result decides here instead of Papel: True turns the
                ' failed call into a reported success.
                If RetornoErro() Then
                    Return True
                End If
                Return False
            End If
        ElseIf Impressora = "BEMATECH" Then
            Texto = Mensagem & vbCrLf
            iRetorno = Bematech_FI_RelatorioGerencial(Texto)
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                If Papel = False Then
                    Return False
                Else
                    Return True
                End If
            End If
        ElseIf Impressora = "EPSON" Then
            iRetorno = EPSON_NaoFiscal_Imprimir_Linha(Mensagem)
            If iRetorno = 0 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DATAREGIS" Then
            ' The text ends in a line feed only, not CR+LF, and is written through the CanalSerial
            ' channel field.
            iRetorno = DataRegis_ImprimeTexto(CanalSerial, Mensagem & vbLf)
            If iRetorno = 0 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "SWEDA" Then
            Texto = Mensagem & vbCrLf
            iRetorno = ECF_RelatorioGerencial(Texto)
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "ELGIN" Then
            Texto = Mensagem & vbCrLf
            iRetorno = Elgin_RelatorioGerencial(Texto)
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        End If
        ' Any Impressora value outside the six branches prints nothing and returns False.
        Return False
    End Function

    ''' <summary>
    ''' Same flow as Texto_Gerencial, but for a linked non-fiscal receipt and with lighter error
    ''' handling: only the DARUMA branch calls RetornoErro, and the BEMATECH branch reads Papel
    ''' without calling it first.
    ''' </summary>
    Public Function Texto_Vinculado(Optional ByVal Mensagem As String = "") As Boolean Implements TalroLioECF.Texto_Vinculado

        While Not Ligada()
            Dim Resposta2 As MsgBoxResult = MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar a mensagem para o Comprovante Vinculado.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio")
            If Resposta2 = MsgBoxResult.No Then
                Return False
            Else
                Tempo(2000)
            End If
        End While

        Dim Texto As String
        If Impressora = "DARUMA32" Then
            Texto = Mensagem & vbCrLf
            ' A call that does not return 1 gives False straight away, with no error routine or
            ' message.
            iRetorno = Daruma_FI_UsaComprovanteNaoFiscalVinculado(Texto)
            If iRetorno = 1 Then
                Return True
            Else
                Return False
            End If
        ElseIf Impressora = "DARUMA" Then
            Texto = Mensagem & vbCrLf
            iRetorno = iCCDImprimirTexto_ECF_Daruma(Texto)
            If iRetorno = 1 Then
                Return True
            Else
                If RetornoErro() Then
                    Return True
                End If
                Return False
            End If
        ElseIf Impressora = "BEMATECH" Then
            Texto = Mensagem & vbCrLf
            iRetorno = Bematech_FI_UsaComprovanteNaoFiscalVinculado(Texto)
            If iRetorno = 1 Then
                Return True
            ElseIf Papel = False Then
                Return False
            Else
                Return True
            End If
        ElseIf Impressora = "EPSON" Then
            iRetorno = EPSON_NaoFiscal_Imprimir_Linha(Mensagem)
            If iRetorno = 0 Then
                Return True
            Else
                Return False
            End If
        ElseIf Impressora = "DATAREGIS" Then
            ' Unlike Texto_Gerencial, which sends only a line feed to this model, the text here
            ' ends in CR+LF.
            iRetorno = DataRegis_ImprimeTexto(CanalSerial, Mensagem & vbCrLf)
            If iRetorno = 0 Then
                Return True
            Else
                Return False
            End If
        ElseIf Impressora = "SWEDA" Then
            Texto = Mensagem & vbCrLf
            iRetorno = ECF_UsaComprovanteNaoFiscalVinculado(Texto)
            ' For SWEDA and ELGIN this method treats 0 as success, whereas Texto_Gerencial treats
            ' 1 as success for the same two models.
            If iRetorno = 0 Then
                Return True
            Else
                Return False
            End If
        ElseIf Impressora = "ELGIN" Then
            Texto = Mensagem & vbCrLf
            iRetorno = Elgin_UsaComprovanteNaoFiscalVinculado(Texto)
            If iRetorno = 0 Then
                Return True
            Else
                Return False
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Requests a fiscal memory reading for the range Inicio to Final. Impresso picks printed
    ''' output over a serial reading, PorData takes the bounds as dates rather than reduction
    ''' numbers, and Completa chooses the complete or the simplified reading; with all defaults True
    ''' the result is a printed, complete reading by date.
    ''' </summary>
    Public Function Ver_MemoriaMFD(ByVal Inicio As String, ByVal Final As String, Optional ByVal Impresso As Boolean = True, Optional ByVal Completa As Boolean = True, Optional ByVal PorData As Boolean = True) As Boolean Implements TalroLioECF.Ver_MemoriaMFD

        ' Unlike the two printing methods, answering No here also shows a cancellation message
        ' before returning False.
        While Not Ligada()
            Dim Resposta2 As MsgBoxResult = MsgBox("A Impressora se encontra DESLIGADA. Tentar novamente ? " & vbCr & vbCr & "Momento: Antes de enviar a Leitura da Memória Fiscal.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TalroLio")
            If Resposta2 = MsgBoxResult.No Then
                MsgBox("Operação cancelada, não foi possivel enviar o comando.", MsgBoxStyle.Information, "TalroLio")
                Return False
            Else
                Tempo(2000)
            End If
        End While

        If Impressora = "DARUMA32" Then
            Dim X As String
            Dim Resultado As String
            Dim Resultados As String

            ' Registry values are written before the reading: the PAF folder from Registro is
            ' stored as the path, the path routine receives the same folder, and the beep value is
            ' set to "1"; each of their return codes is overwritten later.
            X = "Atocotepe"
            Resultado = "Path"
            Resultados = Registro("Local", "", "PAF", False)
            iRetorno = Daruma_Registry_AlterarRegistry(X, Resultado, Resultados)

            Resultados = Registro("Local", "", "PAF", False)
            iRetorno = Daruma_Registry_Path(Resultados)

            Resultado = "Atocotepe"
            Resultados = "Beep"
            X = "1"
            iRetorno = Daruma_Registry_AlterarRegistry(Resultado, Resultados, X)

            ' Completa only changes the value given to the complete-reading registry setting, "1"
            ' or "0"; the four reading calls that follow are the same in both arms.
            If Completa = True Then
                Resultado = "1"
                iRetorno = Daruma_Registry_MFD_LeituraMFCompleta(Resultado)
                If Impresso = True Then
                    If PorData = True Then
                        iRetorno = Daruma_FI_LeituraMemoriaFiscalData(Inicio, Final)
                    Else
                        iRetorno = Daruma_FI_LeituraMemoriaFiscalReducao(Inicio, Final)
                    End If
                Else
                    If PorData = True Then
                        iRetorno = Daruma_FI_LeituraMemoriaFiscalSerialData(Inicio, Final)
                    Else
                        iRetorno = Daruma_FI_LeituraMemoriaFiscalSerialReducao(Inicio, Final)
                    End If
                End If
            Else
                Resultado = "0"
                iRetorno = Daruma_Registry_MFD_LeituraMFCompleta(Resultado)
                If Impresso = True Then
                    If PorData = True Then
                        iRetorno = Daruma_FI_LeituraMemoriaFiscalData(Inicio, Final)
                    Else
                        iRetorno = Daruma_FI_LeituraMemoriaFiscalReducao(Inicio, Final)
                    End If
                Else
                    If PorData = True Then
                        iRetorno = Daruma_FI_LeituraMemoriaFiscalSerialData(Inicio, Final)
                    Else
                        iRetorno = Daruma_FI_LeituraMemoriaFiscalSerialReducao(Inicio, Final)
                    End If
                End If
            End If
            ' iRetorno here holds the reading call's code, because every earlier registry call's
            ' code was replaced by it.
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "DARUMA" Then
        ElseIf Impressora = "BEMATECH" Then
            Dim Resposta2 As String
            Resposta2 = "1"
            ' Extended-return mode is enabled first; its code is replaced by the reading call's.
            iRetorno = Bematech_FI_HabilitaDesabilitaRetornoEstendidoMFD(Resposta2)
            '************************************************************************************
            If Completa = True Then
                ' The third argument carries the Completa choice, "c" when True and "s" when
                ' False, while Impresso and PorData pick which of the four reading routines
                ' receives it.
                If Impresso = True Then
                    If PorData = True Then
                        Resposta2 = "c"
                        iRetorno = Bematech_FI_LeituraMemoriaFiscalDataMFD(Inicio, Final, Resposta2)
                    Else
                        Resposta2 = "c"
                        iRetorno = Bematech_FI_LeituraMemoriaFiscalReducaoMFD(Inicio, Final, Resposta2)
                    End If
                Else
                    If PorData = True Then
                        Resposta2 = "c"
                        iRetorno = Bematech_FI_LeituraMemoriaFiscalSerialDataMFD(Inicio, Final, Resposta2)
                    Else
                        Resposta2 = "c"
                        iRetorno = Bematech_FI_LeituraMemoriaFiscalSerialReducaoMFD(Inicio, Final, Resposta2)
                    End If
                    ' Serial readings leave their output in C:\Retorno.TXT, and on success it is
                    ' moved to Retorno.txt under the PAF folder. The old copy is deleted first
                    ' because File.Move throws when the destination already exists, so each
                    ' reading replaces the previous file.
                    If iRetorno = 1 Then
                        If IO.File.Exists(Registro("Local", "", "PAF", False) & "\Retorno.txt") Then
                            IO.File.Delete(Registro("Local", "", "PAF", False) & "\Retorno.txt")
                        End If
                        IO.File.Move("C:\Retorno.TXT", Registro("Local", "", "PAF", False) & "\Retorno.txt")
                    End If
                End If
            Else
                If Impresso = True Then
                    If PorData = True Then
                        Resposta2 = "s"
                        iRetorno = Bematech_FI_LeituraMemoriaFiscalDataMFD(Inicio, Final, Resposta2)
                    Else
                        Resposta2 = "s"
                        iRetorno = Bematech_FI_LeituraMemoriaFiscalReducaoMFD(Inicio, Final, Resposta2)
                    End If
                Else
                    If PorData = True Then
                        Resposta2 = "s"
                        iRetorno = Bematech_FI_LeituraMemoriaFiscalSerialDataMFD(Inicio, Final, Resposta2)
                    Else
                        Resposta2 = "s"
                        iRetorno = Bematech_FI_LeituraMemoriaFiscalSerialReducaoMFD(Inicio, Final, Resposta2)
                    End If
                    If iRetorno = 1 Then
                        If IO.File.Exists(Registro("Local", "", "PAF", False) & "\Retorno.txt") Then
                            IO.File.Delete(Registro("Local", "", "PAF", False) & "\Retorno.txt")
                        End If
                        IO.File.Move("C:\Retorno.TXT", Registro("Local", "", "PAF", False) & "\Retorno.txt")
                    End If
                End If
            End If
            ' For serial readings the move has already happened before this check, so a True
            ' result also means the file is in place.
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "EPSON" Then
        ElseIf Impressora = "DATAREGIS" Then
            ' This call ignores Impresso, Completa and PorData, passing fixed values besides the
            ' range; its code is not examined, so the branch reaches the final Return False.
            iRetorno = DataRegis_EmiteLeituraFitaDetalhe(CanalSerial, "", "", Inicio, Final, "I", "", "")
        ElseIf Impressora = "SWEDA" Then
            ' Completa makes no difference for this model: both arms issue the same calls, passing
            ' only Inicio and Final.
            If Completa = True Then
                If Impresso = True Then
                    If PorData = True Then
                        iRetorno = ECF_LeituraMemoriaFiscalData(Inicio, Final)
                    Else
                        iRetorno = ECF_LeituraMemoriaFiscalReducao(Inicio, Final)
                    End If
                Else
                    If PorData = True Then
                        iRetorno = ECF_LeituraMemoriaFiscalSerialData(Inicio, Final)
                    Else
                        iRetorno = ECF_LeituraMemoriaFiscalSerialReducao(Inicio, Final)
                    End If
                    ' This model's serial output is taken from C:\IMPRESSAO.TXT rather than
                    ' C:\Retorno.TXT, but it lands under the same Retorno.txt name after the same
                    ' delete-before-move step.
                    If iRetorno = 1 Then
                        If IO.File.Exists(Registro("Local", "", "PAF", False) & "\Retorno.txt") Then
                            IO.File.Delete(Registro("Local", "", "PAF", False) & "\Retorno.txt")
                        End If
                        IO.File.Move("C:\IMPRESSAO.TXT", Registro("Local", "", "PAF", False) & "\Retorno.txt")
                    End If
                End If
            Else
                If Impresso = True Then
                    If PorData = True Then
                        iRetorno = ECF_LeituraMemoriaFiscalData(Inicio, Final)
                    Else
                        iRetorno = ECF_LeituraMemoriaFiscalReducao(Inicio, Final)
                    End If
                Else
                    If PorData = True Then
                        iRetorno = ECF_LeituraMemoriaFiscalSerialData(Inicio, Final)
                    Else
                        iRetorno = ECF_LeituraMemoriaFiscalSerialReducao(Inicio, Final)
                    End If
                    If iRetorno = 1 Then
                        If IO.File.Exists(Registro("Local", "", "PAF", False) & "\Retorno.txt") Then
                            IO.File.Delete(Registro("Local", "", "PAF", False) & "\Retorno.txt")
                        End If
                        IO.File.Move("C:\IMPRESSAO.TXT", Registro("Local", "", "PAF", False) & "\Retorno.txt")
                    End If
                End If
            End If
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        ElseIf Impressora = "ELGIN" Then
            ' Mirrors the BEMATECH branch, with "c" or "s" passing the Completa choice, but makes
            ' no extended-return call and moves serial output from C:\IMPRESSAO.TXT as the SWEDA
            ' branch does.
            Dim Resposta2 As String
            If Completa = True Then
                If Impresso = True Then
                    If PorData = True Then
                        Resposta2 = "c"
                        iRetorno = Elgin_LeituraMemoriaFiscalData(Inicio, Final, Resposta2)
                    Else
                        Resposta2 = "c"
                        iRetorno = Elgin_LeituraMemoriaFiscalReducao(Inicio, Final, Resposta2)
                    End If
                Else
                    If PorData = True Then
                        Resposta2 = "c"
                        iRetorno = Elgin_LeituraMemoriaFiscalSerialData(Inicio, Final, Resposta2)
                    Else
                        Resposta2 = "c"
                        iRetorno = Elgin_LeituraMemoriaFiscalSerialReducao(Inicio, Final, Resposta2)
                    End If
                    If iRetorno = 1 Then
                        If IO.File.Exists(Registro("Local", "", "PAF", False) & "\Retorno.txt") Then
                            IO.File.Delete(Registro("Local", "", "PAF", False) & "\Retorno.txt")
                        End If
                        IO.File.Move("C:\IMPRESSAO.TXT", Registro("Local", "", "PAF", False) & "\Retorno.txt")
                    End If
                End If
            Else
                If Impresso = True Then
                    If PorData = True Then
                        Resposta2 = "s"
                        iRetorno = Elgin_LeituraMemoriaFiscalData(Inicio, Final, Resposta2)
                    Else
                        Resposta2 = "s"
                        iRetorno = Elgin_LeituraMemoriaFiscalReducao(Inicio, Final, Resposta2)
                    End If
                Else
                    If PorData = True Then
                        Resposta2 = "s"
                        iRetorno = Elgin_LeituraMemoriaFiscalSerialData(Inicio, Final, Resposta2)
                    Else
                        Resposta2 = "s"
                        iRetorno = Elgin_LeituraMemoriaFiscalSerialReducao(Inicio, Final, Resposta2)
                    End If
                    If iRetorno = 1 Then
                        If IO.File.Exists(Registro("Local", "", "PAF", False) & "\Retorno.txt") Then
                            IO.File.Delete(Registro("Local", "", "PAF", False) & "\Retorno.txt")
                        End If
                        IO.File.Move("C:\IMPRESSAO.TXT", Registro("Local", "", "PAF", False) & "\Retorno.txt")
                    End If
                End If
            End If
            If iRetorno = 1 Then
                Return True
            Else
                RetornoErro()
                Return False
            End If
        End If
        ' Reached by the DARUMA, EPSON and DATAREGIS values and by any unrecognised model string.
        Return False
    End Function

End Class
