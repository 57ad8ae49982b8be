' Runs TEF transactions by exchanging text files with an external manager program. Each request is
' a set of "NNN-NNN = value" lines. It is written to the application directory, then copied into
' the Requisicao directory, and the manager's answers are polled for in the Resposta directory.
' TEFTransacao first checks the manager with Gerenciador, then sends the request, matches the
' reply by its ID and parses it into the properties. On success it saves INTPOS.BAK and
' IMPRIME.TXT. TEFImprime then prints the receipt through the inherited printer methods, and
' TEFConfirma or TEFNCConfirma builds a CNF or NCN request from INTPOS.BAK. Frm, Conteudo and
' LinhaArquivo are shared by every step, and TEFLimpa resets values and files between
' transactions.
Imports System
Imports System.IO
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

''' <summary>
''' ClassInterfaceType.None means COM generates no class interface, so COM clients work with this
''' object through the TalroLioTEF interface it implements.
''' </summary>
<ClassInterface(ClassInterfaceType.None)> Public Class Alsalia_TEF

    Inherits Alsalia_ECF
    Implements TalroLioTEF

    ''' <summary>
    ''' Status window created by TEFTransacao. Gerenciador, TEFImprime, TEFConfirma and
    ''' TEFNCConfirma write to it without creating it, so they expect TEFTransacao to have run first
    ''' on this instance.
    ''' </summary>
    Public Frm As Frm_Mensagem
    Public VarTEFLinha As Int32
    ''' <summary>
    ''' Shared scratch buffer that holds the request text each sender builds. In TEFTransacao's ID
    ''' check it also serves as the marker that the reply's ID matched Identifica.
    ''' </summary>
    Public Conteudo As String = ""
    ''' <summary>
    ''' Current line read from a reply or backup file; TEFImprime also reuses it for each receipt
    ''' line and for the paper-feed string.
    ''' </summary>
    Public LinhaArquivo As String = ""
    ''' <summary>
    ''' Receipt text collected from the reply's 029 lines, each ending in CRLF, and written to
    ''' IMPRIME.TXT when the transaction succeeds.
    ''' </summary>
    Public LinhaImpresso As String = ""

    Private _TEFNsu As String
    Private _TemTEF As Boolean
    Private _TEFVia As Int32
    Private _TEFRede As String
    Private _Mensagem As String
    Private _TEFCupom As String
    Private _Resposta As String
    Private _TEFValor As String
    Private _TEFLinha As Int32
    Private _TEFTempo As Int32
    Private _TEFBackup As Boolean
    Private _Transacao As Boolean
    Private _Identifica As String
    Private _Requisicao As String
    Private _Finalizado As String
    Private _OperacaoTEF As String

    ' Adiciona nova interface VB6 implement TEF
    Public Property TEFNsu() As String Implements TalroLioTEF.TEFNsu
        Get
            Return Me._TEFNsu
        End Get
        Set(ByVal Value As String)
            Me._TEFNsu = Value
        End Set
    End Property
    Public Property TemTEF() As Boolean Implements TalroLioTEF.TemTEF
        Get
            Return Me._TemTEF
        End Get
        Set(ByVal Value As Boolean)
            Me._TemTEF = Value
        End Set
    End Property
    ''' <summary>
    ''' Number of receipt copies TEFImprime prints; zero or less prints no copy, but the receipt is
    ''' still closed.
    ''' </summary>
    Public Property TEFVia() As Int32 Implements TalroLioTEF.TEFVia
        Get
            Return Me._TEFVia
        End Get
        Set(ByVal Value As Int32)
            Me._TEFVia = Value
        End Set
    End Property
    Public Property TEFRede() As String Implements TalroLioTEF.TEFRede
        Get
            Return Me._TEFRede
        End Get
        Set(ByVal Value As String)
            Me._TEFRede = Value
        End Set
    End Property
    Public Property Mensagem() As String Implements TalroLioTEF.Mensagem
        Get
            Return Me._Mensagem
        End Get
        Set(ByVal Value As String)
            Me._Mensagem = Value
        End Set
    End Property
    Public Property TEFCupom() As String Implements TalroLioTEF.TEFCupom
        Get
            Return Me._TEFCupom
        End Get
        Set(ByVal Value As String)
            Me._TEFCupom = Value
        End Set
    End Property
    ''' <summary>
    ''' Directory prefix from which replies, ATIVO.001, INTPOS.STS, INTPOS.BAK and IMPRIME.TXT are
    ''' read, and where the last two are written. It is joined to file names by plain concatenation,
    ''' the same way as Requisicao.
    ''' </summary>
    Public Property Resposta() As String Implements TalroLioTEF.Resposta
        Get
            Return Me._Resposta
        End Get
        Set(ByVal Value As String)
            Me._Resposta = Value
        End Set
    End Property
    Public Property TEFValor() As String Implements TalroLioTEF.TEFValor
        Get
            Return Me._TEFValor
        End Get
        Set(ByVal Value As String)
            Me._TEFValor = Value
        End Set
    End Property
    ''' <summary>
    ''' TEFImprime feeds TEFLinha + 1 line breaks before cutting between copies, because its loop
    ''' runs from 0 to TEFLinha.
    ''' </summary>
    Public Property TEFLinha() As Int32 Implements TalroLioTEF.TEFLinha
        Get
            Return Me._TEFLinha
        End Get
        Set(ByVal Value As Int32)
            Me._TEFLinha = Value
        End Set
    End Property
    ''' <summary>
    ''' Pause handed to Tempo while the operator tears off a copy or reads a final status message.
    ''' </summary>
    Public Property TEFTempo() As Int32 Implements TalroLioTEF.TEFTempo
        Get
            Return Me._TEFTempo
        End Get
        Set(ByVal Value As Int32)
            Me._TEFTempo = Value
        End Set
    End Property
    ''' <summary>
    ''' When True, TEFTransacao keeps a copy of each matched reply as backINTPOS.001 in the
    ''' application directory.
    ''' </summary>
    Public Property TEFBackup() As Boolean Implements TalroLioTEF.TEFBackup
        Get
            Return Me._TEFBackup
        End Get
        Set(ByVal Value As Boolean)
            Me._TEFBackup = Value
        End Set
    End Property
    ''' <summary>
    ''' Set from the reply's 009 field: True only when that value is exactly "0", and reset to False
    ''' at the start of each TEFTransacao call.
    ''' </summary>
    Public Property Transacao() As Boolean Implements TalroLioTEF.Transacao
        Get
            Return Me._Transacao
        End Get
        Set(ByVal Value As Boolean)
            Me._Transacao = Value
        End Set
    End Property
    ''' <summary>
    ''' Request ID built by TEFTransacao in ddHHmmss form; a reply is accepted only when its 001
    ''' field equals it. TEFLimpa clears it.
    ''' </summary>
    Public Property Identifica() As String Implements TalroLioTEF.Identifica
        Get
            Return Me._Identifica
        End Get
        Set(ByVal Value As String)
            Me._Identifica = Value
        End Set
    End Property
    ''' <summary>
    ''' Directory prefix where requests are dropped. It is concatenated directly with names such as
    ''' "INTPOS.001", so it has to end with a path separator for those files to land inside the
    ''' directory.
    ''' </summary>
    Public Property Requisicao() As String Implements TalroLioTEF.Requisicao
        Get
            Return Me._Requisicao
        End Get
        Set(ByVal Value As String)
            Me._Requisicao = Value
        End Set
    End Property
    Public Property Finalizado() As String Implements TalroLioTEF.Finalizado
        Get
            Return Me._Finalizado
        End Get
        Set(ByVal Value As String)
            Me._Finalizado = Value
        End Set
    End Property
    Public Property OperacaoTEF() As String Implements TalroLioTEF.OperacaoTEF
        Get
            Return Me._OperacaoTEF
        End Get
        Set(ByVal Value As String)
            Me._OperacaoTEF = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the inherited Impressora through the interface, reading and writing the base-class
    ''' value directly.
    ''' </summary>
    Public Property TEFImpressora() As String Implements TalroLioTEF.TEFImpressora
        Get
            Return Impressora
        End Get
        Set(ByVal Value As String)
            Impressora = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs one request end to end and returns True only when the matched reply's 009 field is "0".
    ''' Tipo "ADM" sends just the ID, while "CRT" also sends Cupom and Valor. On success the form
    ''' stays open for TEFImprime and the confirmation step; on failure TEFLimpa runs and the form
    ''' closes. Exceptions are shown in a message box, and the function returns whatever result was
    ''' set before them.
    ''' </summary>
    Public Function TEFTransacao(Optional ByVal Tipo As String = "CRT", Optional ByVal Valor As String = "", Optional ByVal Cupom As String = "") As Boolean Implements TalroLioTEF.TEFTransacao
        Try

            TEFTransacao = False
            Transacao = False

            ' Inicializa o Formulário Mensagem
            Frm = New Frm_Mensagem
            ' A new form is created on every call, replacing any earlier reference held in Frm.
            Frm.Show()
            Frm.BringToFront()

            ' Verifica se o gerenciador padrão esta ativo
            Frm.Msg.Text = "Iniciando solicitação da Transação TEF...!!!"
            Frm.Msg.Refresh()
            Tempo(200)
            ' DoEvents lets the form paint its message before the blocking file work that follows.
            System.Windows.Forms.Application.DoEvents()

            ' Gerenciador writes to Frm, so the form has to exist before this call.
            If Gerenciador() = True Then

                ' Cria a identificação da transação TEF
                Identifica = Format(System.DateTime.Now, "ddHHmmss")
                ' Verifica o tipo de transação
                If Tipo = "ADM" Then
                    ' Identifica is a ddHHmmss stamp: day 7 at 14:05:09 gives "07140509", sent as
                    ' field 001 so the reply can be matched. Any Tipo other than ADM or CRT leaves
                    ' Conteudo as Gerenciador last built it, and that text is what gets written.
                    Conteudo = "000-000 = ADM" & vbCrLf
                    Conteudo = Conteudo & "001-000 = " & Identifica & vbCrLf
                    Conteudo = Conteudo & "999-999 = 0"
                ElseIf Tipo = "CRT" Then
                    Conteudo = "000-000 = CRT" & vbCrLf
                    Conteudo = Conteudo & "001-000 = " & Identifica & vbCrLf
                    Conteudo = Conteudo & "002-000 = " & Cupom & vbCrLf
                    ' Commas and periods are stripped from Valor, so "1.234,56" is sent as
                    ' "123456" and "10,00" as "1000".
                    Conteudo = Conteudo & "003-000 = " & Replace(Replace(Valor, ",", ""), ".", "") & vbCrLf
                    Conteudo = Conteudo & "999-999 = 0"
                End If

                ' Cria o arquivo para envio da transação
                Using StrWrite As New StreamWriter(My.Application.Info.DirectoryPath & "\INTPOS.001")
                    ' StreamWriter replaces any earlier local INTPOS.001; the file is copied into
                    ' Requisicao only after it is fully written and closed.
                    StrWrite.Write(Conteudo)
                    StrWrite.Flush()
                    StrWrite.Close()
                    StrWrite.Dispose()
                End Using

                ' Envia a solicitação da transação TEF
                Frm.Msg.Text = "Enviando solicitação TEF...!!!"
                Frm.Msg.Refresh()
                Tempo(200)

                ' Waits until the previous request in Requisicao has been taken away, because
                ' File.Copy below does not overwrite and would throw if the file were still there.
                Do While File.Exists(Requisicao & "INTPOS.001") = True
                    System.Windows.Forms.Application.DoEvents()
                    Tempo(1000)
                Loop

                ' Envia o arquivo solictando a operação do TEF
                File.Copy(My.Application.Info.DirectoryPath & "\INTPOS.001", Requisicao & "INTPOS.001")
                ' Removes the local staging copy once the request is in Requisicao.
                File.Delete(My.Application.Info.DirectoryPath & "\INTPOS.001")

                ' Aguarda a resposta do gerenciador padrão
                Frm.Msg.Text = "Aguardando resposta Transação TEF...!!!"
                Frm.Msg.Refresh()
                ' Polls with DoEvents alone until the manager writes its reply INTPOS.001 in
                ' Resposta.
                Do While File.Exists(Resposta & "INTPOS.001") = False
                    System.Windows.Forms.Application.DoEvents()
                Loop

                ' Verifica o arquivo de retorno esta no formato certo
                Conteudo = String.Empty
                Frm.Msg.Text = "Verificando ID Transação TEF...!!!"
                Frm.Msg.Refresh()
                Tempo(1000)
                System.Windows.Forms.Application.DoEvents()
                ' Checks the reply's 001 line against Identifica. The value starts at column 11,
                ' after the 10-character "001-000 = " prefix, so "001-000 = 07140509" yields
                ' "07140509". On a match, Conteudo becomes Identifica and the reply is kept.
                ' Otherwise the reply is deleted and the loop is left, so the wait below picks up
                ' the next reply.
                Do While Conteudo <> Identifica
                    Using StrRead As New StreamReader(Resposta & "intpos.001")
                        Do While StrRead.Peek >= 0
                            LinhaArquivo = StrRead.ReadLine()
                            If Mid(LinhaArquivo, 1, 3) = "001" Then
                                If Mid(LinhaArquivo, 11, Len(LinhaArquivo) - 10) = Identifica Then
                                    Conteudo = Identifica
                                    ' This Exit Do leaves only the line-reading loop; the outer
                                    ' loop then ends because Conteudo now equals Identifica.
                                    Exit Do
                                End If
                            End If
                        Loop
                    End Using
                    If Conteudo <> Identifica Then
                        Frm.Msg.Text = "File.deletendo Arquivo ID Errado TEF...!!!"
                        Frm.Msg.Refresh()
                        Tempo(1000)
                        File.Delete(Resposta & "INTPOS.001")
                        Exit Do
                    End If
                Loop

                ' Guarda a resposta da solicitação
                Frm.Msg.Text = "Aguardando resposta Transação TEF...!!!"
                Frm.Msg.Refresh()
                ' After a match the reply still exists and this loop returns at once; after a
                ' mismatch it waits for the manager to write a new reply.
                Do While File.Exists(Resposta & "INTPOS.001") = False
                    System.Windows.Forms.Application.DoEvents()
                Loop

                ' An existing backINTPOS.001 is replaced by the latest reply.
                If TEFBackup = True Then File.Copy(Resposta & "INTPOS.001", My.Application.Info.DirectoryPath & "\backINTPOS.001", True)
                System.Windows.Forms.Application.DoEvents()
                Frm.BringToFront()
                Tempo(1000)

                ' Lê a resposta da Transação TEF
                LinhaArquivo = ""
                Frm.Msg.Text = "Abrindo Arquivo Transação TEF...!!!"
                Frm.Msg.Refresh()
                Tempo(1000)
                ' LinhaImpresso is reset so receipt lines from an earlier call are not carried
                ' into this one.
                LinhaImpresso = ""

                ' Lê o arquivo do TEF emitido pelo gerenciador padrão
                Using StrRead As New StreamReader(Resposta & "intpos.001")
                    Frm.Msg.Text = "Arquivo da Transação TEF Aberto...!!!"
                    Frm.Msg.Refresh()
                    Do While StrRead.Peek >= 0
                        LinhaArquivo = StrRead.ReadLine()

                        ' 002: É o cupom fiscal
                        If LinhaArquivo.Substring(0, 3) = "002" Then
                            TEFCupom = LinhaArquivo.Substring(10)

                            ' 003: É o valor da transação
                        ElseIf LinhaArquivo.Substring(0, 3) = "003" Then
                            ' TEFValor keeps the value exactly as the reply writes it.
                            TEFValor = LinhaArquivo.Substring(10)

                            ' 009: Mensagem para o operador 
                        ElseIf LinhaArquivo.Substring(0, 3) = "009" Then
                            ' The whole value must be exactly "0" for success; if several 009
                            ' lines appear, the last one decides the result.
                            If LinhaArquivo.Substring(10, LinhaArquivo.Length - 10) = "0" Then
                                Transacao = True 'Se 0 = está OK
                                TEFTransacao = True
                            Else
                                Transacao = False
                                TEFTransacao = False
                            End If

                            ' 010: Grava o nome da rede da TEF
                        ElseIf LinhaArquivo.Substring(0, 3) = "010" Then
                            TEFRede = LinhaArquivo.Substring(10)

                            ' 012: Grava o NSU
                        ElseIf LinhaArquivo.Substring(0, 3) = "012" Then
                            TEFNsu = LinhaArquivo.Substring(10)

                            ' 027: Resposta da Finalização
                        ElseIf LinhaArquivo.Substring(0, 3) = "027" Then
                            Finalizado = LinhaArquivo.Substring(10)

                            ' 029: Linhas do comprovante a imprimir
                        ElseIf LinhaArquivo.Substring(0, 3) = "029" Then
                            ' Mid from position 12 for Len - 12 characters drops the 10-character
                            ' prefix plus one character at each end of the value: the 15-character
                            ' line "029-000 = xABCx" gives "ABC". Single quotes are then turned
                            ' into spaces.
                            LinhaImpresso = LinhaImpresso & Replace(Mid(LinhaArquivo, 12, Len(LinhaArquivo) - 12), "'", " ") & vbCrLf

                            ' 030: Mensagem para o Cliente
                        ElseIf LinhaArquivo.Substring(0, 3) = "030" Then
                            ' A customer message from field 030 replaces the form text while the
                            ' file is still being read.
                            Frm.Msg.Text = LinhaArquivo.Substring(10)
                        End If
                    Loop
                End Using
                Frm.BringToFront()

                ' Verifica se a transação ocorreu OK
                If Transacao = True Then
                    Frm.Msg.Text = "Backup Transação TEF...!!!"
                    Frm.Msg.Refresh()
                    Tempo(250)
                    ' TEFConfirma and TEFNCConfirma rebuild their requests from INTPOS.BAK.
                    ' File.Copy does not overwrite, so a copy left from an earlier run raises an
                    ' exception that the Catch handles.
                    File.Copy(Resposta & "INTPOS.001", Resposta & "INTPOS.BAK")

                    ' Imprime o comprovante TEF
                    If LinhaImpresso.Length > 0 Then
                        ' IMPRIME.TXT is the file TEFImprime looks for; leaving through Exit
                        ' Function keeps the form open for the printing and confirmation steps.
                        Grava(Resposta & "IMPRIME.TXT", LinhaImpresso)
                        Exit Function
                    End If
                Else

                    ' Limpa o sistema de transações que ocorreram errada
                    Transacao = False
                    TEFTransacao = False
                    ' On a failed reply the exchange files are cleared before the form closes, so
                    ' the next call starts with empty Requisicao and Resposta directories.
                    TEFLimpa()
                    System.Windows.Forms.Application.DoEvents()
                    Tempo(3000)
                    Frm.Close()
                End If

                ' Erro de ativação do gerenciador padrão
            Else
                ' Reached when Gerenciador returned False: no activity file appeared and the
                ' operator declined to start the manager.
                Frm.Msg.Text = "Erro ao Iniciar Gerenciador Padrão...!!!"
                Frm.Msg.Refresh()
                Tempo(3000)
                Transacao = False
                TEFTransacao = False
                TEFLimpa()
                System.Windows.Forms.Application.DoEvents()
                Tempo(3000)
                Frm.Close()
            End If
        Catch exp As Exception
            ' The VB runtime fills Err.Number and Err.Description from the caught exception.
            MsgBox("Erro na Função Transação Administra TEF: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Checks that the manager is answering by sending an ATV request and watching Resposta for
    ''' ATIVO.001 or INTPOS.STS. Returns True as soon as either appears. After four misses it asks
    ''' the operator, and on Yes it returns True right after calling TEFAtiva without checking the
    ''' folder again.
    ''' </summary>
    Public Function Gerenciador() As Boolean
        Try

            ' Verifica se o gerenciador padrão está ativo
            Gerenciador = False

            ' Cria o arquivo para serum enviado
            Frm.Msg.Text = "Verificando gerenciador padrão...!!!"
            Frm.Msg.Refresh()
            Dim Contador As Integer = 0
            Conteudo = "000-000 = ATV" & vbCrLf
            Conteudo = Conteudo & "001-000 = " & Format(System.DateTime.Now, "ddHHmmss") & vbCrLf
            Conteudo = Conteudo & "999-999 = 0"
            Using StrWrite As New StreamWriter(My.Application.Info.DirectoryPath & "\INTPOS.001")
                StrWrite.Write(Conteudo)
                StrWrite.Flush()
                StrWrite.Close()
                StrWrite.Dispose()
            End Using

            ' Zera os arquivos de verificação de gerenciadores
            File.Delete(Resposta & "ATIVO.001")
            ' Together with the delete above, this clears both indicator files before sending, so
            ' only files written after this request count as a sign that the manager is active.
            File.Delete(Resposta & "INTPOS.STS")

            ' Envia a solicitação de ativação para testar comunicação
            Do While File.Exists(Requisicao & "INTPOS.001") = True
                System.Windows.Forms.Application.DoEvents()
                Tempo(1000)
            Loop
            File.Copy(My.Application.Info.DirectoryPath & "\INTPOS.001", Requisicao & "\INTPOS.001")
            File.Delete(My.Application.Info.DirectoryPath & "\INTPOS.001")

            ' Verifica se o gerenciador padrão esta ativo - aguarda até 4 tentativas
            For Contador = 1 To 4
                If (File.Exists(Resposta & "\ATIVO.001") = True) Or (File.Exists(Resposta & "\INTPOS.STS") = True) Then

                    ' Gerenciador padrão esta ativo
                    Gerenciador = True
                    Frm.Msg.Text = "Gerenciador padrão ATIVO...!!!"
                    Frm.Msg.Refresh()
                    Tempo(200)
                    Exit Function
                Else
                    If Contador >= 4 Then Gerenciador = False
                    Tempo(1000)
                End If
            Next
            If Gerenciador = False Then
                Frm.Msg.Text = "Gerenciador padrão INATIVO...!!!"
                Frm.Msg.Refresh()
                ' The unanswered ATV request is removed from Requisicao so the manager does not
                ' pick it up later; answering No to the prompt below leaves the result False.
                File.Delete(Requisicao & "INTPOS.001")
                If MsgBox("Gerenciador padrão inativo. Você deseja que o software tente ativa-lo.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.Yes Then
                    TEFAtiva()
                    Gerenciador = True
                End If
            End If
        Catch exp As Exception
            MsgBox("Erro no sistema na Função Verificar Gerenciador: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Calls Processo for each of the two process names, then launches tef_dial.exe from its fixed
    ''' path with Shell, which returns without waiting for the program.
    ''' </summary>
    Public Function TEFAtiva() As Boolean Implements TalroLioTEF.TEFAtiva
        Try
            Processo("tef_dial", False)
            Tempo(200)
            Processo("visanet", False)
            Tempo(200)
            Shell("c:\Tef_dial\tef_dial.exe")
        Catch exp As Exception
            MsgBox("Erro no sistema função Ativar Gerenciador: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Prints IMPRIME.TXT from Resposta TEFVia times, closes the document once and returns True. It
    ''' prints through the Gerencial family of printer calls when Gerencial is True, or through the
    ''' Vinculado family with CodPagamento, Pagamento, Valor and Cupom. Each printer failure asks
    ''' whether to retry; No sends TEFNCConfirma, clears files, closes the form and returns False.
    ''' It has to run before TEFConfirma, whose TEFLimpa deletes IMPRIME.TXT.
    ''' </summary>
    Public Function TEFImprime(Optional ByVal CodPagamento As String = "", Optional ByVal Pagamento As String = "", Optional ByVal Valor As String = "", Optional ByVal Cupom As String = "", Optional ByVal Gerencial As Boolean = False) As Boolean Implements TalroLioTEF.TEFImprime
        Try

            ' Verifica a função do comprovante do TEF
            Frm.BringToFront()
            If File.Exists(Resposta & "IMPRIME.TXT") = True Then
                If Gerencial = True Then
                    ' Do Until calls Enviar_Gerencial on every pass, so each iteration is a new
                    ' attempt to open the report.
                    Do Until Enviar_Gerencial()
                        Call Teclado(False)
                        Frm.Msg.Text = "Erro ao enviar a impressão da Transação TEF...!!!"
                        Frm.Msg.Refresh()
                        Frm.BringToFront()
                        If MsgBox("Você deseja tentar novamente a impressão?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then
                            TEFImprime = False
                            TEFNCConfirma()
                            Tempo(2000)
                            TEFLimpa()
                            TEFImprime = False
                            Frm.Close()
                            Exit Function
                        End If
                    Loop
                ElseIf Enviar_Vinculado(CodPagamento, Pagamento, Valor, Cupom) = False Then
                    Do
                        Call Teclado(False)
                        Frm.Msg.Text = "Erro ao enviar a impressão da Transação TEF...!!!"
                        Frm.Msg.Refresh()
                        Frm.BringToFront()
                        If MsgBox("Você deseja tentar novamente a impressão?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then
                            TEFImprime = False
                            TEFNCConfirma()
                            Tempo(2000)
                            TEFLimpa()
                            TEFImprime = False
                            Frm.Close()
                            Exit Function
                        End If
                    Loop Until Enviar_Vinculado(CodPagamento, Pagamento, Valor, Cupom) = True
                End If

                System.Windows.Forms.Application.DoEvents()

                ' Inicia a impressão do TEF
                For CTEF As Integer = 1 To TEFVia
                    Frm.Msg.Text = "Imprimindo a " & CTEF & "ª via da Transação TEF...!!!"
                    Frm.Refresh()

                    ' When Registro returns "0" the file is sent line by line; any other value
                    ' sends the whole text in chunks of up to 600 characters.
                    If Registro("Imprime", "", "Tef", False) = "0" Then
                        Using StrRead As New StreamReader(Resposta & "IMPRIME.TXT")
                            Do While StrRead.Peek >= 0
                                LinhaArquivo = StrRead.ReadLine()

                                ' Empty lines become a single space so blank receipt lines still
                                ' reach the printer.
                                If LinhaArquivo = "" Then LinhaArquivo = " "
                                If Gerencial = True Then
                                    Do Until Texto_Gerencial(LinhaArquivo)
                                        Call Teclado(False)
                                        Frm.Msg.Text = "Erro ao enviar a impressão da Transação TEF...!!!"
                                        Frm.Msg.Refresh()

                                        If MsgBox("Você deseja tentar novamente a impressão?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then
                                            TEFImprime = False
                                            ' The reader is closed before TEFLimpa runs, so the
                                            ' file is not held open while TEFLimpa deletes it.
                                            StrRead.Close()
                                            StrRead.Dispose()
                                            Tempo(TEFTempo)
                                            TEFNCConfirma()
                                            TEFLimpa()

                                            System.Windows.Forms.Application.DoEvents()
                                            Frm.Close()
                                            Exit Function
                                        End If
                                    Loop
                                ElseIf Texto_Vinculado(LinhaArquivo) = False Then
                                    Do
                                        Call Teclado(False)
                                        Frm.Msg.Text = "Erro ao enviar a impressão da Transação TEF...!!!"
                                        Frm.Msg.Refresh()

                                        If MsgBox("Você deseja tentar novamente a impressão?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then
                                            TEFImprime = False
                                            StrRead.Close()
                                            StrRead.Dispose()
                                            Tempo(TEFTempo)
                                            Tempo(250)
                                            TEFNCConfirma()
                                            TEFLimpa()

                                            System.Windows.Forms.Application.DoEvents()
                                            Frm.Close()
                                            Exit Function
                                        End If
                                    Loop Until Texto_Vinculado(LinhaArquivo) = True
                                End If

                            Loop
                        End Using
                    Else
                        Dim LERArq As String
                        LERArq = LerTexto(Resposta & "IMPRIME.TXT")
                        ' Walks the text in 600-character steps: I = I + 599 plus the For step of
                        ' 1, so a 1300-character text gives chunks starting at 1, 601 and 1201.
                        ' Chunks that are blank after Trim are skipped, and each chunk that is
                        ' sent is trimmed at both ends.
                        For I As Integer = 1 To Len(LERArq)
                            If Trim(Mid$(LERArq, I, 600)) <> "" Then
                                If Gerencial = True Then
                                    Do Until Texto_Gerencial(Trim(Mid$(LERArq, I, 600)))
                                        Call Teclado(False)
                                        Frm.Msg.Text = "Erro ao enviar a impressão da Transação TEF...!!!"
                                        Frm.Msg.Refresh()

                                        If MsgBox("Você deseja tentar novamente a impressão?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then
                                            TEFImprime = False
                                            Tempo(TEFTempo)
                                            TEFNCConfirma()
                                            TEFLimpa()

                                            System.Windows.Forms.Application.DoEvents()
                                            Frm.Close()
                                            Exit Function
                                        End If
                                    Loop
                                ElseIf Texto_Vinculado(Trim(Mid$(LERArq, I, 600))) = False Then
                                    Do
                                        Call Teclado(False)
                                        Frm.Msg.Text = "Erro ao enviar a impressão da Transação TEF...!!!"
                                        Frm.Msg.Refresh()

                                        If MsgBox("Você deseja tentar novamente a impressão?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "TalroLio") = MsgBoxResult.No Then
                                            TEFImprime = False
                                            Tempo(TEFTempo)
                                            Tempo(250)
                                            TEFNCConfirma()
                                            TEFLimpa()

                                            System.Windows.Forms.Application.DoEvents()
                                            Frm.Close()
                                            Exit Function
                                        End If
                                    Loop Until Texto_Vinculado(Trim(Mid$(LERArq, I, 600))) = True
                                End If
                            End If
                            I = I + 599
                        Next
                    End If
                    Frm.BringToFront()

                    ' Solicita o destaque da via da impressão!
                    If CTEF = 1 Then
                        If TEFVia > 1 Then
                            ' Only the line breaks are sent, to feed the paper. The result of this
                            ' print is not checked.
                            LinhaArquivo = ""
                            ' The loop runs from 0 to TEFLinha, so TEFLinha = 3 gives four CRLF
                            ' pairs.
                            For C As Integer = 0 To TEFLinha
                                LinhaArquivo = LinhaArquivo & Chr(13) & Chr(10)
                            Next
                            If Gerencial = True Then

                                ' Imprime o Cupom Termico Gerencial
                                Texto_Gerencial(LinhaArquivo)
                            Else

                                ' Imprime o Cupom Termico Vinculado
                                Texto_Vinculado(LinhaArquivo)
                            End If

                            ' Destaca o cupom TEF
                            Call Guilhotina()
                            Frm.Msg.Text = "Por favor, destaque a " & CTEF & "ª Via da Transação TEF...!!"
                            Frm.Refresh()
                            Tempo(TEFTempo)
                        Else
                            Frm.Msg.Text = "Aguarde até o final da Transação TEF...!!"
                            Frm.Refresh()
                        End If
                    Else
                        Frm.Msg.Text = "Aguarde até o final da Transação TEF...!!"
                        Frm.Refresh()
                    End If
                Next
                ' The report or receipt is closed once, after all copies have been printed.
                If Gerencial = True Then
                    Fechar_Gerencial()
                Else
                    Fechar_Vinculado()
                End If
                TEFImprime = True
                Teclado(False)
            Else
                ' Without IMPRIME.TXT nothing is printed and the exchange files are cleared, while
                ' the form is left open.
                TEFImprime = False
                Frm.Msg.Text = "Erro ao localizar arquio de Impressão TEF...!!!"
                Frm.Msg.Refresh()
                Tempo(TEFTempo)
                TEFLimpa()
            End If
        Catch exp As Exception
            TEFImprime = False
            Teclado(False)
            MsgBox("Erro no sistema na Função Imprime TEF: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Sends a CNF request built from INTPOS.BAK, waits for INTPOS.STS in Resposta, then shows
    ''' success, clears every exchange file and closes the form. Without INTPOS.BAK it does nothing
    ''' and returns False. Teclado(False) runs in the Finally block on every exit.
    ''' </summary>
    Public Function TEFConfirma() As Boolean Implements TalroLioTEF.TEFConfirma
        Try

            ' Confirmar Transação TEF
            LinhaArquivo = ""
            Conteudo = ""
            If File.Exists(Resposta & "INTPOS.BAK") Then
                Dim Arquivo As Integer = FreeFile()
                FileOpen(Arquivo, Resposta & "INTPOS.BAK", OpenMode.Binary)
                Do While Not EOF(Arquivo)
                    System.Windows.Forms.Application.DoEvents()
                    LinhaArquivo = LineInput(Arquivo)
                    ' Keeps only fields 001, 002, 010, 012 and 027, each followed by CRLF, plus
                    ' the 999 line without one as the last line. A backup holding 001, 003, 009
                    ' and 999 lines therefore yields CNF, 001 and 999.
                    If Mid$(LinhaArquivo, 1, 3) = "001" Or Mid$(LinhaArquivo, 1, 3) = "002" Or Mid$(LinhaArquivo, 1, 3) = "010" Or Mid$(LinhaArquivo, 1, 3) = "012" Or Mid$(LinhaArquivo, 1, 3) = "027" Then
                        Conteudo = Conteudo & LinhaArquivo & Chr(13) & Chr(10)
                    End If
                    If Mid$(LinhaArquivo, 1, 3) = "999" Then Conteudo = Conteudo & LinhaArquivo
                Loop
                FileClose(Arquivo)
                Conteudo = "000-000 = CNF" & Chr(13) & Chr(10) & Conteudo

                ' Identifica que a transação foi confirmada
                Grava(My.Application.Info.DirectoryPath & "\INTPOS.001", Conteudo)
                Frm.Msg.Text = "Enviando confirmação Transação TEF...!!!"
                Frm.Msg.Refresh()
                Tempo(250)
                File.Copy(My.Application.Info.DirectoryPath & "\INTPOS.001", Requisicao & "\INTPOS.001")
                File.Delete(My.Application.Info.DirectoryPath & "\INTPOS.001")
                ' Completion is taken from INTPOS.STS appearing in Resposta, checked once per
                ' Tempo(1000), and not from reading a reply.
                Do While File.Exists(Resposta & "\INTPOS.STS") = False
                    System.Windows.Forms.Application.DoEvents()
                    Tempo(1000)
                Loop
                TEFConfirma = True
                Frm.Msg.Text = "Transação TEF concluida com SUCESSO...!!!"
                Frm.Msg.Refresh()
                Tempo(TEFTempo)
                System.Windows.Forms.Application.DoEvents()
                ' TEFLimpa deletes INTPOS.BAK and IMPRIME.TXT, so after this neither TEFImprime
                ' nor TEFNCConfirma can act on this transaction.
                TEFLimpa()
                Frm.Close()
                Frm.Close()
            End If
        Catch exp As Exception
            TEFConfirma = False
            Teclado(False)
            MsgBox("Erro no sistema na Função TEF Confirma: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        Finally
            Teclado(False)
        End Try
    End Function
    ''' <summary>
    ''' Sends an NCN request built from INTPOS.BAK, shows the saved value and NSU in Frm.Valor and
    ''' Frm.Nsu, then waits for INTPOS.STS and deletes it. It does not call TEFLimpa itself; its
    ''' callers in TEFImprime do that afterwards. It returns False on every path.
    ''' </summary>
    Public Function TEFNCConfirma() As Boolean Implements TalroLioTEF.TEFNCConfirma
        Dim Arquivo As Integer
        Dim Variavel As String
        Dim vNSU As String = ""
        Dim vREDE As String = ""
        Dim vDOC As String = ""
        Dim vVALOR As String = ""
        LinhaArquivo = ""
        Conteudo = ""
        ' Removes IMPRIME.TXT from the application directory; the copy in Resposta is removed
        ' later by TEFLimpa.
        File.Delete(My.Application.Info.DirectoryPath & "\IMPRIME.TXT")

        ' Function para cancelar a transação caso seja constatada alguma falha no cupom.
        If File.Exists(Resposta & "INTPOS.BAK") = True Then
            Arquivo = FreeFile()
            FileOpen(Arquivo, Resposta & "\INTPOS.BAK", OpenMode.Input, OpenAccess.Read, OpenShare.Default)
            Do While Not EOF(Arquivo)
                System.Windows.Forms.Application.DoEvents()
                LinhaArquivo = LineInput(Arquivo)
                Variavel = Mid(LinhaArquivo, 1, 3)

                ' Envia linha padrão de comando para o TEF
                Select Case CShort(Variavel)
                    Case 1 'NUMERO DE IDENTIFICACAO DA TRANSACAO
                        Conteudo = Conteudo & LinhaArquivo & Chr(13) & Chr(10)
                    Case 3 'VALOR DA TRANSACAO
                        vVALOR = Mid(LinhaArquivo, 11, Len(LinhaArquivo) - 10)
                        Frm.Valor.Text = Mid(LinhaArquivo, 11, Len(LinhaArquivo) - 10)
                    Case 10 'NOME DA REDE
                        Conteudo = Conteudo & LinhaArquivo & Chr(13) & Chr(10)
                        vREDE = Mid(LinhaArquivo, 11, Len(LinhaArquivo) - 10)
                    Case 12 'NUMERO SERIAL
                        Conteudo = Conteudo & LinhaArquivo & Chr(13) & Chr(10)
                        vNSU = Mid(LinhaArquivo, 11, Len(LinhaArquivo) - 10)
                        Frm.Nsu.Text = Mid(LinhaArquivo, 11, Len(LinhaArquivo) - 10)
                    Case 27 'NUMERO DO DOCUMENTO
                        Conteudo = Conteudo & LinhaArquivo & Chr(13) & Chr(10)
                    Case 999 'FINAL DO ARQUIVO
                        Conteudo = Conteudo & LinhaArquivo
                End Select
            Loop
            FileClose(Arquivo)
            Conteudo = "000-000 = NCN" & Chr(13) & Chr(10) & Conteudo
            Grava(My.Application.Info.DirectoryPath & "\INTPOS.001", Conteudo)

            ' Envia o cancelamento da transação
            Frm.Msg.Text = "Enviando CANCELAMENTO Transação TEF...!!!"
            Frm.Msg.Refresh()
            Tempo(3000)
            File.Copy(My.Application.Info.DirectoryPath & "\INTPOS.001", Requisicao & "\INTPOS.001")
            File.Delete(My.Application.Info.DirectoryPath & "\INTPOS.001")
            ' Waits for INTPOS.STS, which is then deleted so the next request does not find a
            ' stale status.
            Do While File.Exists(Resposta & "\INTPOS.STS") = False
                System.Windows.Forms.Application.DoEvents()
                Tempo(1000)
            Loop
            ' Livrando o terminal para a próxima transação
            File.Delete(Resposta & "\INTPOS.STS")

            Frm.Msg.Text = "Transação TEF CANCELADA com SUCESSO...!!!"
            Frm.Msg.Refresh()
            Tempo(500)
        End If
    End Function
    ''' <summary>
    ''' Sends a CNC request with cNSU as field 001 and cNumeroDOC as field 012, waits for the reply
    ''' INTPOS.001 in Resposta and removes INTPOS.STS. It saves the reply as CANCEL followed by
    ''' iVezes, so iVezes = 2 gives CANCEL2.001, replacing any earlier file of that name. It does
    ''' not use Frm, and having no Try block, it lets exceptions reach the caller.
    ''' </summary>
    Public Function TEFCancela(ByVal cNSU As String, ByVal cValor As String, ByVal cNomeRede As String, ByVal cNumeroDOC As String, ByVal cData As String, ByVal cHora As String, ByVal iVezes As Int16) As Boolean
        Conteudo = ""
        Conteudo = "000-000 = CNC" & Chr(13) & Chr(10)
        Conteudo = Conteudo & "001-000 = " & cNSU & Chr(13) & Chr(10)
        Conteudo = Conteudo & "003-000 = " & cValor & Chr(13) & Chr(10)
        Conteudo = Conteudo & "010-000 = " & cNomeRede & Chr(13) & Chr(10)
        Conteudo = Conteudo & "012-000 = " & cNumeroDOC & Chr(13) & Chr(10)
        Conteudo = Conteudo & "022-000 = " & cData & Chr(13) & Chr(10)
        Conteudo = Conteudo & "023-000 = " & cHora & Chr(13) & Chr(10)
        Conteudo = Conteudo & "999-999 = 0"
        Grava(My.Application.Info.DirectoryPath & "\INTPOS.001", Conteudo)
        File.Copy(My.Application.Info.DirectoryPath & "\INTPOS.001", Requisicao & "\INTPOS.001")
        File.Delete(My.Application.Info.DirectoryPath & "\INTPOS.001")
        ' Here the reply file itself, not INTPOS.STS, signals that the manager has finished.
        Do While File.Exists(Resposta & "\INTPOS.001") = False
            Tempo(1000)
        Loop
        File.Delete(Resposta & "\INTPOS.STS")
        File.Copy(Resposta & "\INTPOS.001", Resposta & "CANCEL" & iVezes & ".001", True)
        File.Delete(Resposta & "\INTPOS.001")
    End Function
    ''' <summary>
    ''' Clears the transaction values and, once Requisicao no longer holds a pending INTPOS.001,
    ''' deletes the exchange files from both directories. While the manager is not taking requests
    ''' from Requisicao, the wait below keeps polling.
    ''' </summary>
    Public Function TEFLimpa() As Boolean Implements TalroLioTEF.TEFLimpa
        Try

            ' Limpa possiveis arquivos residuais
            TEFValor = "" : Me.TEFNsu = "" : Me.TEFRede = "" : Identifica = ""
            Do While File.Exists(Requisicao & "INTPOS.001")
                System.Windows.Forms.Application.DoEvents()
                Tempo(1000)
            Loop

            ' Limpa 
            If File.Exists(Resposta & "INTPOS.001") Then File.Delete(Resposta & "INTPOS.001")
            If File.Exists(Resposta & "INTPOS.BAK") Then File.Delete(Resposta & "INTPOS.BAK")
            If File.Exists(Resposta & "ATIVO.001") Then File.Delete(Resposta & "ATIVO.001")
            If File.Exists(Resposta & "INTPOS.STS") Then File.Delete(Resposta & "INTPOS.STS")
            If File.Exists(Resposta & "IMPRIME.TXT") Then File.Delete(Resposta & "IMPRIME.TXT")
            If File.Exists(Requisicao & "INTPOS.001") Then File.Delete(Requisicao & "INTPOS.001")
            If File.Exists(Requisicao & "INTPOS.BAK") Then File.Delete(Requisicao & "INTPOS.BAK")
            If File.Exists(Requisicao & "INTPOS.STS") Then File.Delete(Requisicao & "INTPOS.STS")
            If File.Exists(Requisicao & "IMPRIME.TXT") Then File.Delete(Requisicao & "IMPRIME.TXT")
        Catch exp As Exception
            MsgBox("Erro no sistema Limpar TEF: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Writes Texto to Caminho, replacing any existing file. An error is shown in a message box and
    ''' not rethrown, so callers carry on to their next step.
    ''' </summary>
    Public Sub Grava(ByVal Caminho As String, ByVal Texto As String)
        Try
            Using StrWrite As New StreamWriter(Caminho)
                StrWrite.Write(Texto)
                StrWrite.Flush()
                StrWrite.Close()
                StrWrite.Dispose()
                Exit Sub
            End Using
        Catch exp As Exception
            MsgBox("Erro Função GRAVAR arquivo: " & Caminho & " " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Sub

End Class
