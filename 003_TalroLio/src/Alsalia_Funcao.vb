' Collects general helpers behind the TalroLio interface: Portuguese wording for amounts and
' dates, CPF/CNPJ and modulo-11 check digits, culture-specific number and date formatting, SMTP
' mail, registry settings, Win32 window and input control, symmetric text encryption, a Code 128
' barcode string and a postal-code web lookup. Some state links calls together. ArquivoADD fills
' LstArquivo, and Email then sends and clears it. BuscaCep fills the Cep properties that callers
' read afterwards. The shared DecimalValor and DecimalQde counts set the decimals for FormataValor
' and FormataQde in every instance. Many methods report failures with a message box and return an
' empty or False result instead of throwing.
Imports System.Text.RegularExpressions
Imports System.Globalization
Imports System.Web.Services
Imports Microsoft.Win32
Imports System.Net.Mail
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Data.Odbc
Imports System.Windows.Forms
Imports System.Xml
Imports System.Security.Cryptography
Imports System.Threading

''' <summary>
''' With ClassInterfaceType.None, COM clients get no generated class interface and reach the object
''' only through the TalroLio interface it implements. Members without an Implements clause, such as
''' LimpaNET or TravaFormulario, are reachable from .NET code only.
''' </summary>
<System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)> _
Public Class Alsalia_Funcao
    Implements TalroLio

    ''' <summary>
    ''' Holds the attachment paths for the next Email call, added by ArquivoADD. Email clears it
    ''' after a send attempt, and ArquivoDEL clears it on demand. It belongs to the instance, so the
    ''' same object must be used to add files and to send.
    ''' </summary>
    Public LstArquivo As New List(Of String)
    ''' <summary>
    ''' Cipher and hash objects reused by Cifra and DeCifra, which set the key and mode again on
    ''' every call before using them.
    ''' </summary>
    Dim Des As New TripleDESCryptoServiceProvider
    Dim HashMD5 As New MD5CryptoServiceProvider

    ''' <summary>
    ''' Win32 message and command codes used with SendMessage, ShowWindow and RemoveMenu below. The
    ''' SC_* values are wParam values of WM_SYSCOMMAND, and SW_RESTORE is a ShowWindow command.
    ''' </summary>
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const SC_CLOSE As Integer = &HF060
    Public Const SC_MAXIMIZE As Integer = &HF030
    Public Const SC_MINIMIZE As Integer = &HF020
    Public Const SC_RESTORE As Integer = &HF120
    Public Const SC_MOVE As Integer = &HF010
    Public Const SW_RESTORE As Integer = 9
    Public Declare Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Function SetForegroundWindow Lib "user32.dll" Alias "SetForegroundWindow" (ByVal hWnd As IntPtr) As Integer
    Public Declare Function CloseWindow Lib "user32.dll" Alias "CloseWindow" (ByVal hWnd As IntPtr) As Boolean
    Public Declare Function MoveWindow Lib "user32.dll" Alias "MoveWindow" (ByVal hWnd As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal bRepaint As Boolean) As Boolean
    Public Declare Function ShowWindow Lib "user32.dll" Alias "ShowWindow" (ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Integer
    Public Declare Function BlockInput Lib "user32.dll" Alias "BlockInput" (ByVal fBlockIt As Boolean) As Boolean
    Public Declare Function GetSystemMenu Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal bRevert As Boolean) As IntPtr
    Public Declare Function RemoveMenu Lib "user32.dll" (ByVal hMenu As IntPtr, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    ''' <summary>
    ''' Restores a possibly minimized main window first and only then brings it to the foreground. A
    ''' process with no main window has a zero MainWindowHandle, so nothing visible happens.
    ''' </summary>
    Public Shared Sub MostraInstancia(ByVal p As System.Diagnostics.Process)
        ShowWindow(p.MainWindowHandle, SW_RESTORE)
        SetForegroundWindow(p.MainWindowHandle)
    End Sub

    ''' <summary>
    ''' Shared, not per instance: a value set through DecimalQde on any object changes the decimal
    ''' count FormataQde uses in every instance.
    ''' </summary>
    Public Shared _DecimalQde As Integer 'Deixa visivel a primeira classe para adicionar o valor
    Public Property DecimalQde() As Integer Implements TalroLio.DecimalQde 'Cria propriedades de "Valor"
        Set(ByVal Quantidade As Integer)
            _DecimalQde = Quantidade 'O valor da variável é setado conforme o parâmetro "Quantidade"
        End Set
        Get 'Retorna o valor da variável
            DecimalQde = _DecimalQde
        End Get
    End Property

    ''' <summary>
    ''' Shared like _DecimalQde: setting DecimalValor on any instance changes the decimals
    ''' FormataValor uses everywhere.
    ''' </summary>
    Public Shared _DecimalValor As Integer 'Deixa visivel a primeira classe para adicionar o valor
    Public Property DecimalValor() As Integer Implements TalroLio.DecimalValor 'Cria propriedades de "Valor"
        Set(ByVal Quantidade As Integer)
            _DecimalValor = Quantidade 'O valor da variável é setado conforme o parâmetro "Quantidade"
        End Set
        Get 'Retorna o valor da variável
            DecimalValor = _DecimalValor
        End Get
    End Property

    ''' <summary>
    ''' Acts on the first running process named Cupom. It focuses that process's main window,
    ''' restores it and maximizes it. It then pumps pending messages so the change is drawn before
    ''' returning. With no such process nothing happens.
    ''' </summary>
    Public Function Setar_Foco(ByRef Janela As String) As Boolean Implements TalroLio.Setar_Foco

        Dim p() As Process = Process.GetProcessesByName("Cupom")
        If p.Length > 0 Then
            SetForegroundWindow(p(0).MainWindowHandle)
            ShowWindow(p(0).MainWindowHandle, SW_RESTORE)
            SendMessage(p(0).MainWindowHandle, WM_SYSCOMMAND, SC_MAXIMIZE, 0)
            Application.DoEvents()
        End If

    End Function
    ''' <summary>
    ''' Writes a money amount in Portuguese words. Whole reais come from LerInteiro and cents from
    ''' LerDecimal, with singular forms for exactly one real or one centavo. For 1234.56 the cents
    ''' are 56 and the reais 1234, giving 'Um Mil, Duzentos e Trinta e Quatro Reais e Cinquenta e
    ''' Seis' followed by 'Centavos'.
    ''' </summary>
    Public Function ValorExtenso(ByVal Valor As Double) As String Implements TalroLio.ValorExtenso

        Try
            Dim Centavos As Integer
            Dim Real As String

            If Valor = 0 Then
                ValorExtenso = "Zero Reais"
                Exit Function
            End If

            ' Cents are taken from the last two characters of the rounded fraction's text. The
            ' result is therefore the same whether the culture writes 0.56 or 0,56.
            Centavos = Right(Math.Round(Valor - Int(Valor), 2).ToString("0.00"), 2)
            ' From here Valor holds only the integer part. That part decides between the 'Um Real'
            ' singular, the cents-only text and the plural forms below.
            Valor = Int(Valor)

            If Centavos > 0 Then
                If Centavos = 1 Then
                    Real = "Centavo"
                Else
                    Real = "Centavos"
                End If
                If Valor = 1 Then
                    ValorExtenso = "Um Real e " & LerDecimal(Centavos) & Real
                    Exit Function
                End If
                ' Amounts below one real print only the cents, so 0.05 gives 'Cinco Centavos'.
                If Valor = 0 Then
                    ValorExtenso = LerDecimal(Centavos) & Real
                    Exit Function
                End If
                ValorExtenso = LerInteiro(Valor) & "Reais e " & LerDecimal(Centavos) & Real
                Exit Function
            Else
                If Valor = 1 Then
                    ValorExtenso = "Um Real"
                    Exit Function
                End If
                ValorExtenso = LerInteiro(Valor) & "Reais"
            End If

        Catch ex As Exception
            ' On any error the user sees a message and the caller gets an empty string.
            MsgBox("Erro no ssitema nº: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Gives the words for a cent count from 1 to 99, each followed by a space. Zero and values of
    ''' 100 or more give an empty string, so callers must pass only the two-digit cents value.
    ''' </summary>
    Public Function LerDecimal(ByVal Valor As Byte) As String Implements TalroLio.LerDecimal

        Try
            Select Case Valor

                Case 0
                    Return ""

                Case 1 To 19
                    Dim Matriz() As String = {"Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete", "Oito", "Nove",
     "Dez", "Onze", "Doze", "Treze", "Quatorze", "Quinze", "Dezasseis", "Dezessete", "Dezoito", "Dezenove"}
                    Return Matriz(Valor - 1) & " "

                Case 20 To 99
                    Dim Matriz() As String = {"Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta", "Oitenta", "Noventa"}
                    ' The tens index is Valor \ 10 - 2, so 47 selects index 2, 'Quarenta', and
                    ' then appends ' e ' and the words for 7. Exact tens such as 30 stop without '
                    ' e '.
                    If Valor Mod 10 = 0 Then
                        Return Matriz(Valor \ 10 - 2) & " "
                    Else
                        Return Matriz(Valor \ 10 - 2) & " e " & LerDecimal(Valor Mod 10) & " "
                    End If

                Case Else
                    Return ""

            End Select
        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Spells a whole number in Portuguese words by recursion. Each range writes its leading part
    ''' and calls itself for the remainder, so non-empty results end with a space and callers Trim
    ''' when needed. Fractions are dropped first, negatives get a leading '-', and zero gives an
    ''' empty string.
    ''' </summary>
    Public Function LerInteiro(ByVal Valor As Decimal) As String Implements TalroLio.LerInteiro

        Try
            Dim Milhar As Decimal
            Dim Centena As Decimal
            Dim Dezena As Decimal
            Dim Invertido As Decimal
            Dim Divisor As Decimal
            Dim Resto As Decimal

            Valor = Int(Valor)
            Select Case Valor

                Case Is < 0
                    Return "-" & LerInteiro(-Valor)

                Case 0
                    Return ""

                ' Ones and teens come straight from the list at index Valor - 1, so 1 maps to
                ' index 0.
                Case 1 To 19
                    Dim Matriz() As String = {"Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete", "Oito", "Nove",
     "Dez", "Onze", "Doze", "Treze", "Quatorze", "Quinze", "Dezasseis", "Dezessete", "Dezoito", "Dezenove"}
                    Return Matriz(Valor - 1) & " "

                Case 20 To 99
                    Dim Matriz() As String = {"Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta", "Oitenta", "Noventa"}
                    If Valor Mod 10 = 0 Then
                        Return Matriz(Valor \ 10 - 2) & " "
                    Else
                        Return Matriz(Valor \ 10 - 2) & " e " & LerInteiro(Valor Mod 10)
                    End If

                Case 100
                    Return "Cem "

                ' 'Cento' serves 101 to 199 because exactly 100 is handled above as 'Cem'. For
                ' 234, index 234 \ 100 - 1 = 1 gives 'Duzentos', followed by ' e ' and the words
                ' for 34.
                Case 101 To 999
                    Dim Matriz() As String = {"Cento", "Duzentos", "Trezentos", "Quatrocentos", "Quinhentos", "Seiscentos", "Setecentos", "Oitocentos", "Novecentos"}
                    If Valor Mod 100 = 0 Then
                        Return Matriz(Valor \ 100 - 1) & " "
                    Else
                        Return Matriz(Valor \ 100 - 1) & " e " & LerInteiro(Valor Mod 100)
                    End If

                ' From 1000 to 1999 the thousand is written without a count. A remainder up to 100
                ' is joined with 'e', so 1050 gives 'Mil e Cinquenta'. A larger remainder switches
                ' to 'Um Mil,' with a comma, so 1234 gives 'Um Mil, Duzentos e Trinta e Quatro'.
                Case 1000 To 1999
                    Milhar = Valor Mod 1000
                    If Milhar = 0 Then
                        Return "Mil "
                    ElseIf Milhar <= 100 Then
                        Return "Mil e " & LerInteiro(Valor Mod 1000)
                    Else
                        Return "Um Mil, " & LerInteiro(Valor Mod 1000)
                    End If

                ' From 2000 the count of thousands is spelled recursively. So 2050 gives 'Dois Mil
                ' e Cinquenta' and 12345 gives 'Doze Mil, Trezentos e Quarenta e Cinco'.
                Case 2000 To 999999 'Até 999 mil
                    Centena = Valor Mod 1000
                    If Centena = 0 Then
                        Return LerInteiro(Valor \ 1000) & "Mil "
                    ElseIf Centena <= 100 Then
                        Return LerInteiro(Valor \ 1000) & "Mil e " & LerInteiro(Valor Mod 1000)
                    Else
                        Return LerInteiro(Valor \ 1000) & "Mil, " & LerInteiro(Valor Mod 1000)
                    End If

                ' Millions from one up to just under two use the singular 'Milhão'. The choice
                ' between 'e' and a comma follows the same rule as the thousands: a remainder up
                ' to 100 gets 'e'.
                Case 1000000 To 1999999
                    Dezena = Valor Mod 1000000
                    If Dezena = 0 Then
                        Return "Um Milhão "
                    ElseIf Dezena <= 100 Then
                        Return LerInteiro(Valor \ 1000000) & "Milhão e " & LerInteiro(Valor Mod 1000000)
                    Else
                        Return LerInteiro(Valor \ 1000000) & "Milhão, " & LerInteiro(Valor Mod 1000000)
                    End If

                Case 2000000 To 999999999 'Até 999 milhões
                    Invertido = Valor Mod 1000000
                    If Invertido = 0 Then
                        Return LerInteiro(Valor \ 1000000) & "Milhões "
                    ElseIf Invertido <= 100 Then
                        Return LerInteiro(Valor \ 1000000) & "Milhões e " & LerInteiro(Valor Mod 1000000)
                    Else
                        Return LerInteiro(Valor \ 1000000) & "Milhões, " & LerInteiro(Valor Mod 1000000)
                    End If

                Case 1000000000 To 1999999999
                    Divisor = Valor Mod 1000000000
                    If Divisor = 0 Then
                        Return "Um Bilhão "
                    ElseIf Divisor <= 100 Then
                        Return LerInteiro(Valor \ 1000000000) & "Bilhão e " & LerInteiro(Valor Mod 1000000000)
                    Else
                        Return LerInteiro(Valor \ 1000000000) & "Bilhão, " & LerInteiro(Valor Mod 1000000000)
                    End If

                ' Everything from 2000000000 up lands here. The count of billions is spelled
                ' recursively, followed by the plural 'Bilhões'.
                Case Else
                    Resto = Valor Mod 1000000000
                    If Resto = 0 Then
                        Return LerInteiro(Valor \ 1000000000) & "Bilhões "
                    ElseIf Resto <= 100 Then
                        Return LerInteiro(Valor \ 1000000000) & "Bilhões e " & LerInteiro(Valor Mod 1000000000)
                    Else
                        Return LerInteiro(Valor \ 1000000000) & "Bilhões, " & LerInteiro(Valor Mod 1000000000)
                    End If

            End Select
        Catch ex As Exception
            ' Any failure, such as an index outside a word list, yields an empty string without a
            ' message.
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Sends one message through SmtpClient with the files collected in LstArquivo attached,
    ''' showing a message box for each outcome. It returns True only when Send succeeds; every early
    ''' exit and every caught error leaves the default False. Porta and Tempo are strings converted
    ''' to Integer when assigned, so a non-numeric value fails inside the outer Try.
    ''' </summary>
    Public Function Email(ByVal ServidorSMTP As String, ByVal Porta As String, ByVal Remetente As String, ByVal Destinatario As String, ByVal Copia As String, ByVal Oculta As String, ByVal Assunto As String, ByVal Mensagem As String, ByVal Anexo As String, ByVal Usuario As String, ByVal Senha As String, ByVal Autenticacao As Boolean, ByVal Ssl As Boolean, Optional ByVal Tempo As String = "5000") As Boolean Implements TalroLio.Email
        'ServidorSMTP = envia o comando do endereço do servidor para enviar a mensagem
        'Porta do servidor geralmente é a 25, pode ser consultado no provedor
        'Remetente(de)
        'Destinatario(Para)
        'Assunto
        'Mensagem
        'Anexo deve existir para enviar - se não ele para e acusa erro
        'Usuario = e-mail do provedor
        'Senha = senha do Email
        'Autenticação = existem send com autenticação
        'Seguranca = Ssl
        Try
            'Alerta de tópico não preenchido
            If ServidorSMTP = "" Then
                ' Each required field stops the call with a message and a False result. Copia,
                ' Oculta and the credentials may be empty.
                MsgBox("Você não definiu o servidor de SMTP para enviar a mensagem. Por Ex.: smtp.terra.com.br.", MsgBoxStyle.Critical, "Erro !!")
                Exit Function
            End If
            If Porta = "" Then
                MsgBox("Você não definiu a porta do servidor de SMTP. Que normalmente é a porta de número 25.", MsgBoxStyle.Critical, "Erro !!")
                Exit Function
            End If
            If Remetente = "" Then
                MsgBox("Você não definiu o endereço de E-Mail de origem !!", MsgBoxStyle.Critical, "Erro !!")
                Exit Function
            End If
            If Destinatario = "" Then
                MsgBox("Você não definiu o endereço de E-Mail de destino !!", MsgBoxStyle.Critical, "Erro !!")
                Exit Function
            End If
            If Assunto = "" Then
                MsgBox("Digite o asusnto do E-Mail !!", MsgBoxStyle.Critical, "Erro !!")
                Exit Function
            End If
            If Mensagem = "" Then
                MsgBox("Quem enviaria uma carta sem nada dentro :-)" & vbNewLine & "Digite a mensagem !!", MsgBoxStyle.Critical, "Erro !!")
                Exit Function
            End If

            'Validação dos anexos a serem enviados
            If LstArquivo.Count > 0 Then
                ' Every listed attachment is checked before anything is built, so one missing file
                ' cancels the whole send. On that path LstArquivo is kept, and the caller can
                ' correct the list and call again.
                For i As Integer = 0 To LstArquivo.Count - 1
                    If Not File.Exists(LstArquivo(i)) Then
                        MsgBox("O anexo que você tentou colocar no E-Mail não existe, verifiqu o arquivo !!", MsgBoxStyle.Critical, "Erro !!")
                        Exit Function
                    End If
                    Thread.Sleep(10)
                Next
            End If

            'Cria a mensagem
            Dim MSG As New MailMessage()
            MSG.From = New MailAddress(Remetente)
            ' The address strings go straight to MailAddressCollection.Add, which accepts several
            ' addresses separated by commas.
            If Destinatario <> "" Then MSG.To.Add(Destinatario)
            If Copia <> "" Then MSG.CC.Add(Copia)
            If Oculta <> "" Then MSG.Bcc.Add(Oculta)
            If Assunto <> "" Then MSG.Subject = Assunto
            If Mensagem <> "" Then MSG.Body = Mensagem

            'Anexa o arquivo na mensagem
            If LstArquivo.Count > 0 Then
                For i As Integer = 0 To LstArquivo.Count - 1
                    If File.Exists(LstArquivo(i)) Then MSG.Attachments.Add(New Attachment(LstArquivo(i)))
                Next
            End If

            'Aqui definimos as propriedades para autenticação no servidor SMTP
            Dim MailSMTP As New SmtpClient()
            MailSMTP.Host = ServidorSMTP
            MailSMTP.Port = Porta
            ' Timeout is in milliseconds, so the default '5000' gives the server five seconds.
            MailSMTP.Timeout = Tempo

            MailSMTP.Credentials = New NetworkCredential(Usuario, Senha)
            If Ssl Then
                MailSMTP.EnableSsl = True
            Else
                MailSMTP.EnableSsl = False
            End If

            ' Subject and body are encoded as ISO-8859-1, which covers Portuguese accented
            ' letters.
            MSG.SubjectEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
            MSG.BodyEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")

            ' Whether Send succeeds or fails, the attachment list is cleared. Finally then
            ' disposes the message and the client, which also releases the attachment files.
            Try
                MailSMTP.Send(MSG)  'Envia a mensagem
                Email = True
                MsgBox("E-Mail enviado com sucesso !!", MsgBoxStyle.Information, "Sucesso !!")
                LstArquivo.Clear()
            Catch ex As Exception
                MsgBox("Erro no sistema número: " & Err.Number & vbCr & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
                LstArquivo.Clear()
            Finally
                MSG.Dispose()
                MailSMTP.Dispose()
            End Try

        Catch ex As Exception
            ' The outer catch covers failures while building the message, such as a malformed
            ' address or a non-numeric port.
            MsgBox("Erro no sistema número: " & Err.Number & vbCr & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
            LstArquivo.Clear()
        End Try
    End Function

    ''' <summary>
    ''' Removes accents by decomposing text into base letters plus combining marks (Unicode form D)
    ''' and dropping the marks, so 'ação' becomes 'acao'. If Tamanho is above zero, the result is
    ''' cut to that many characters before trimming, so a cut that ends in spaces yields a shorter
    ''' string. Zero or less means no limit.
    ''' </summary>
    Public Function TiraAcento(ByVal Texto As String, ByVal Tamanho As Integer) As String Implements TalroLio.TiraAcento
        TiraAcento = String.Empty
        Try
            Dim VarString As String = Texto.Normalize(Text.NormalizationForm.FormD)
            Dim Letra As Char
            Dim Index As Integer
            Dim SaidaString As New StringBuilder

            For Index = 0 To VarString.Length - 1
                Letra = VarString(Index)
                'Vamos chamar a classe que diz a Unicode de cada char
                Select Case CharUnicodeInfo.GetUnicodeCategory(Letra)
                    Case UnicodeCategory.NonSpacingMark
                        'Caso o caracter seja acentuado, vamos não fazer nada, assim ele corta
                    Case Else
                        'Caso seja uma letra normal, vamos adicionar ao nosso StringBuilder(SaidaString)
                        SaidaString.Append(Letra)
                End Select
            Next

            If Tamanho > 0 And SaidaString.Length > Tamanho Then
                SaidaString.Length = Tamanho
            End If

            TiraAcento = Trim(SaidaString.ToString)

        Catch ex As Exception
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Validates a CPF (11 digits) or CNPJ (14 digits) after stripping '.', '/' and '-'. It
    ''' recomputes both check digits from the leading digits and compares them with the last two.
    ''' Malformed input returns False, and an error shows a message and also returns False.
    ''' </summary>
    Public Function CNPJ_CPF(ByVal Numero As String) As Boolean Implements TalroLio.CNPJ_CPF
        Try
            Dim VerCNPJ As String, VerNumero As Integer
            Dim Controle As Long
            Dim I As Integer, II As Integer
            Dim Operador As Long, N As Integer

            If Numero = "" Then Return False

            Numero = Replace(Numero, ".", "")
            Numero = Replace(Numero, "/", "")
            Numero = Replace(Numero, "-", "")

            If Len(Numero) <> 11 And Len(Numero) <> 14 Then Return False
            If Not IsNumeric(Numero) Then Return False
            ' This list rejects all-zero numbers of both lengths and eleven-digit runs of a single
            ' digit. Those runs would otherwise pass, because for a run of digit d both computed
            ' check digits also come out as d.
            If Numero = "00000000000000" Then Return False '00.000.000/0000-00
            If Numero = "00000000000" Then Return False '000.000.000-00
            If Numero = "11111111111" Then Return False '111.111.111-11
            If Numero = "22222222222" Then Return False '222.222.222-22
            If Numero = "33333333333" Then Return False '333.333.333-33
            If Numero = "44444444444" Then Return False '444.444.444-44
            If Numero = "55555555555" Then Return False '555.555.555-55
            If Numero = "66666666666" Then Return False '666.666.666-66
            If Numero = "77777777777" Then Return False '777.777.777-77
            If Numero = "88888888888" Then Return False '888.888.888-88
            If Numero = "99999999999" Then Return False '999.999.999-99

            ' VerNumero holds the two given check digits as an Integer, so '09' becomes 9. The
            ' final comparison converts VerCNPJ to a number too, so a leading zero does not
            ' matter.
            VerNumero = Right(Numero, 2)
            VerCNPJ = ""
            Numero = Left(Numero, Len(Numero) - 2)
            ' Two passes, each weighting the digits from the right starting at 2; for CNPJ (base
            ' longer than 11 digits) the weight wraps back to 2 after 9. A remainder below 2 gives
            ' digit 0, otherwise 11 minus the remainder. The digit is appended to Numero so the
            ' second pass includes it. For base 123456789, the first sum is 210 (remainder 1,
            ' digit 0) and the second is 255 (remainder 2, digit 9), so 12345678909 is valid.
            For II = 1 To 2
                Operador = 0
                N = 2
                For I = Len(Numero) To 1 Step -1
                    Operador += CLng(Mid(Numero, I, 1)) * N
                    N += 1
                    If Len(Numero) > 11 And N > 9 Then N = 2
                Next I
                Controle = Operador - (Operador \ 11) * 11
                If Controle < 2 Then
                    Numero += "0"
                    VerCNPJ += "0"
                Else
                    Numero &= 11 - Controle
                    VerCNPJ &= 11 - Controle
                End If
            Next II

            If VerCNPJ = VerNumero Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Reads the whole file at Caminho as text using StreamReader's default UTF-8 decoding. A
    ''' missing or unreadable file shows a message and returns an empty string.
    ''' </summary>
    Public Function LerTexto(ByRef Caminho As String) As String Implements TalroLio.LerTexto
        Try
            LerTexto = String.Empty
            Dim sr As StreamReader = New StreamReader(Caminho)
            ' ReadToEnd consumes everything on the first pass, so the loop body runs at most once.
            While sr.EndOfStream = False
                LerTexto += sr.ReadToEnd()
            End While
            sr.Close()
            sr = Nothing
            Return LerTexto
        Catch ex As Exception
            LerTexto = String.Empty
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Returns a pseudo-random Integer from Minimo up to but not including Maximo, swapping the
    ''' bounds when they arrive reversed; equal bounds return that value. The generator is seeded
    ''' with the current millisecond, so calls within the same millisecond return the same number.
    ''' </summary>
    Public Function Randomico(ByVal Maximo As Integer, Optional ByVal Minimo As Integer = 0) As Integer Implements TalroLio.Randomico
        Dim NewRandom As New Random(System.DateTime.Now.Millisecond)
        Dim Buffer As Integer
        If Minimo > Maximo Then
            Buffer = Minimo
            Minimo = Maximo
            Maximo = Buffer
        End If
        Randomico = NewRandom.Next(Minimo, Maximo)
    End Function

    ''' <summary>
    ''' Computes a modulo-11 check digit for a 43-digit key. Each digit is multiplied by the weight
    ''' at the same position in strChaveTeste, and those weights run 2 to 9 repeatedly from the
    ''' right end. Wrong length or any non-digit character also returns 0, so a 0 result alone does
    ''' not separate an error from a real digit.
    ''' </summary>
    Public Function Calculo_DV11(ByVal strNumero As String) As Object Implements TalroLio.Calculo_DV11
        Dim strChaveTeste As String
        Try
            If strNumero.Length <> 43 Then
                Throw New Exception("Chave inválida, não é possível calcular o digito verificador")
            End If

            'Controle de digito
            Dim intTotalsoma As Integer = 0
            Dim intMult As Integer
            Dim intDigito As Integer
            Dim intResto As Integer
            Dim intDV11 As Integer
            Dim intPeso As Integer

            strChaveTeste = "4329876543298765432987654329876543298765432"

            For i As Integer = 0 To strNumero.Length - 1
                intMult = Convert.ToInt32(strNumero(i).ToString)
                intPeso = Convert.ToInt32(strChaveTeste(i).ToString)
                intTotalsoma += intPeso * intMult
            Next

            ' A total of 100 leaves remainder 1, and 11 - 1 = 10 is above 9, so the digit becomes
            ' 0. A total of 105 leaves remainder 6, so the digit is 5.
            intResto = intTotalsoma Mod 11
            intDV11 = 11 - intResto

            If intDV11 = 0 OrElse intDV11 > 9 Then
                Return 0
            End If

            Return intDV11

        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Keeps digits and commas in their order and drops everything else, so 'ab1c2,5' becomes
    ''' '12,5'. LpNumero below does the same scan but keeps digits only.
    ''' </summary>
    Public Function SoNumero(ByVal Campo As String) As String Implements TalroLio.SoNumero
        Dim Contador As Integer = 1
        SoNumero = String.Empty
        Dim Numero As String
        Do While Contador <= Len(Campo)
            Numero = Mid(Campo, Contador, 1)
            If IsNumeric(Numero) Or Numero = "," Then SoNumero = SoNumero & Numero
            Contador = Contador + 1
        Loop
        Return SoNumero
    End Function

    Public Function LpNumero(ByVal Campo As String) As String Implements TalroLio.LpNumero
        Dim Contador As Integer = 1
        LpNumero = String.Empty
        Dim Numero As String
        Do While Contador <= Len(Campo)
            Numero = Mid(Campo, Contador, 1)
            If IsNumeric(Numero) Then LpNumero = LpNumero & Numero
            Contador = Contador + 1
        Loop
        Return LpNumero
    End Function

    ''' <summary>
    ''' Formats Valor with Tipo used as a .NET format specifier under the current culture. For
    ''' example, 'N2' gives two decimals with group separators.
    ''' </summary>
    Public Function EValor(ByVal Valor As Double, ByVal Tipo As String) As String Implements TalroLio.EValor
        Return String.Format("{0:" & Tipo & "}", Valor)
    End Function

    ''' <summary>
    ''' Clears input controls recursively: TextBox text, ComboBox selection, and CheckBox and
    ''' RadioButton marks, descending into every child container. The test compares exact types, so
    ''' a control derived from TextBox is left as is.
    ''' </summary>
    Public Function LimpaNET(ByVal Formulario As Control) As Boolean
        For Each Controles As Control In Formulario.Controls
            If Controles.GetType Is GetType(TextBox) Then
                DirectCast(Controles, TextBox).Text = String.Empty
            ElseIf Controles.GetType Is GetType(ComboBox) Then
                DirectCast(Controles, ComboBox).SelectedIndex = -1
            ElseIf Controles.GetType Is GetType(CheckBox) Then
                DirectCast(Controles, CheckBox).Checked = False
            ElseIf Controles.GetType Is GetType(RadioButton) Then
                DirectCast(Controles, RadioButton).Checked = False
            End If
            If Controles.Controls.Count > 0 Then LimpaNET(Controles)
        Next
    End Function

    ''' <summary>
    ''' Asks an external HTTP service for the public address and returns the response body
    ''' unchanged. Network errors are not caught and reach the caller.
    ''' </summary>
    Public Function IPInternet() As String Implements TalroLio.IPInternet
        Dim WReq As HttpWebRequest = WebRequest.Create("http://whatismyip.com/automation/n09230945.asp")
        Dim WRes As HttpWebResponse = WReq.GetResponse()
        Dim sIP As String
        Dim Stream As Stream = WRes.GetResponseStream()
        Dim sr As New StreamReader(Stream)
        sIP = sr.ReadToEnd()
        sr.Close()
        WRes.Close()
        Return sIP
    End Function

    ''' <summary>
    ''' Passes the file path and the 32-space RegistroMD5 buffer to md5FromFile, and returns the
    ''' buffer only when that call reports 1; any other result returns an empty string. The buffer
    ''' lives in a shared field, so calls from several instances use the same storage.
    ''' </summary>
    Public Function Gera_AMD5(ByVal Arquivo As String) As String Implements TalroLio.Gera_AMD5
        Try
            Dim Resultado As String
            Gera_AMD5 = String.Empty

            RegistroMD5 = Space(32)
            Resultado = md5FromFile(Arquivo, RegistroMD5)
            If Resultado = 1 Then
                Return RegistroMD5
            End If

        Catch ex As Exception
            Gera_AMD5 = String.Empty
            MsgBox("Erro no sistema Função Gerar MD5: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Hashes the text's ASCII bytes with MD5 and returns 32 lowercase hex characters. ASCII
    ''' encoding turns every non-ASCII character into '?', so texts that differ only in accents give
    ''' the same hash.
    ''' </summary>
    Public Function Gera_TMD5(ByVal Texto As String) As String Implements TalroLio.Gera_TMD5
        Dim md5 As MD5CryptoServiceProvider = New MD5CryptoServiceProvider
        Dim HashByte() As Byte
        HashByte = System.Text.Encoding.ASCII.GetBytes(Texto)
        HashByte = md5.ComputeHash(HashByte)

        Dim s As String = ""
        Dim b As Byte
        For Each b In HashByte
            s += b.ToString("x2")
        Next
        Return s
    End Function

    ''' <summary>
    ''' Returns True only when an HTTP request to a public site answers 200 OK; any exception gives
    ''' False. The call blocks until a response arrives or the request's default timeout expires.
    ''' </summary>
    Public Function TemInternet() As Boolean Implements TalroLio.TemInternet
        Dim Web_internet As Boolean = False

        Try
            Dim httpReq As HttpWebRequest = CType(WebRequest.Create("http://www.google.com.br"), HttpWebRequest)
            Dim httpResq As HttpWebResponse = CType(httpReq.GetResponse(), HttpWebResponse)
            httpReq.Abort()
            If httpResq.StatusCode = HttpStatusCode.OK Then
                Web_internet = True
            End If

        Catch ex As WebException
            'erro de web exception quando não tem internet
            Web_internet = False
        Catch ex As Exception
            Web_internet = False
        End Try

        Return Web_internet
    End Function

    ''' <summary>
    ''' Builds a Portuguese date phrase. Day and year are spelled by LerInteiro and trimmed, and the
    ''' month name comes from the current culture in upper case, so the month follows the machine's
    ''' language. Day 21, for example, becomes 'Vinte e Um'.
    ''' </summary>
    Public Function DataExtenso(ByVal Data As Date) As String Implements TalroLio.DataExtenso
        Dim Dia As String = Trim(LerInteiro(CDec(Format(Data, "dd"))))
        Dim Mes As String = UCase(MonthName(Month(Data), False))
        Dim Ano As String = Trim(LerInteiro(CDec(Format(Data, "yyyy"))))
        DataExtenso = "Ao (s) " & Dia & " dia(s) do mês de " & Mes & " de " & Ano
    End Function

    ''' <summary>
    ''' Late-bound call: any object with a SelectAll method works, and an object without one raises
    ''' a run-time error in the caller.
    ''' </summary>
    Public Function Seleciona(ByVal Texto As Object) As Boolean Implements TalroLio.Seleciona
        Texto.SelectAll()
    End Function

    ''' <summary>
    ''' Resolves the local host name and returns the last address in the list. That address may be
    ''' IPv4 or IPv6 depending on the order DNS returns them; with no addresses the result is an
    ''' empty string.
    ''' </summary>
    Public Function IPComputador() As String Implements TalroLio.IPComputador
        Dim Nome As String = ""
        Dim Local As String = System.Net.Dns.GetHostName()
        Dim iHE As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(Local)
        Dim IP As System.Net.IPAddress
        For Each IP In iHE.AddressList
            Nome = IP.ToString()
        Next
        Return Nome
    End Function

    ''' <summary>
    ''' Returns the name DNS resolves for the local host, which can be a fully qualified name rather
    ''' than the bare machine name.
    ''' </summary>
    Public Function NomeComputador() As String Implements TalroLio.NomeComputador
        Dim StrMaq As String = ""
        Dim Nome As String
        Dim Maq As System.Net.IPHostEntry
        Nome = System.Net.Dns.GetHostName()
        Maq = System.Net.Dns.GetHostEntry(Nome)
        StrMaq = Maq.HostName
        Return StrMaq
    End Function

    Public Function UserComputador() As String Implements TalroLio.UserComputador
        Dim StrMaq As String = ""
        StrMaq = System.Environment.UserName
        Return StrMaq
    End Function

    ''' <summary>
    ''' Plays a wave file without waiting for it to finish. False means Play threw, for example on a
    ''' missing path.
    ''' </summary>
    Public Function TocarSom(ByVal Caminho As String) As Boolean Implements TalroLio.TocarSom
        Try
            Dim player As New System.Media.SoundPlayer()
            player.SoundLocation = Caminho
            player.Play()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the UTF-8 bytes of Texto with each byte turned into one character through Chr, so
    ''' 'é', which is two UTF-8 bytes, becomes two characters. Chr maps bytes above 127 through the
    ''' current ANSI code page.
    ''' </summary>
    Public Function UTF8_Encode(ByVal Texto As String) As String Implements TalroLio.UTF8_Encode
        Dim strReturn As String
        Dim bytes() As Byte
        Dim i As Integer

        Try
            strReturn = ""
            bytes = System.Text.Encoding.UTF8.GetBytes(Texto)

            For i = 0 To UBound(bytes)
                strReturn += Chr(bytes(i))
            Next i
            Return strReturn

        Catch ex As Exception
            Return "Erro UTF8"
        End Try
    End Function

    ''' <summary>
    ''' Sets the form size from Comprimento and Altura, then positions it through late binding. By
    ''' default it is centered on MDI and raised by 750 units. With Centralizar it is centered on
    ''' the primary screen, whose pixel size is multiplied by 15, so the form's size and position
    ''' are taken in units 15 times finer than pixels.
    ''' </summary>
    Public Function Center_Form(ByRef MDI As Object, ByRef Formulario As Object, ByRef Altura As Integer, ByRef Comprimento As Integer, Optional ByRef Centralizar As Boolean = False) As Boolean Implements TalroLio.Center_Form
        Dim Ylarge As Integer
        Dim Xlarge As Integer
        Formulario.Width = Comprimento
        Formulario.Height = Altura
        'Condição para definir.
        If Centralizar = False Then
            Formulario.Left = MDI.Width / 2 - Formulario.Width / 2
            Formulario.Top = MDI.Height / 2 - Formulario.Height / 2 - 750
        Else
            Ylarge = Screen.PrimaryScreen.Bounds.Height * 15
            Xlarge = Screen.PrimaryScreen.Bounds.Width * 15
            'condicional de formulário pequeno abaixo a centralização será feita em relação a tela toda
            Formulario.Top = (Ylarge - Formulario.Height) / 2
            Formulario.Left = (Xlarge - Formulario.Width) / 2
        End If
    End Function

    ''' <summary>
    ''' Hands Link to the shell, so a URL opens in the default browser and a file opens with its
    ''' associated program. Failures throw to the caller.
    ''' </summary>
    Public Function AbrirLink(ByVal Link As String) As Boolean Implements TalroLio.AbrirLink
        Process.Start(Link)
    End Function

    ''' <summary>
    ''' Returns the number of days in the date's month, leap years included, so any day in February
    ''' of a leap year gives 29.
    ''' </summary>
    Public Function UltimoDiaMes(ByVal Data As Date) As Integer Implements TalroLio.UltimoDiaMes 'Retorna o útimo dia do mês
        Dim Ano As Integer = Format(Data, "yyyy")
        Dim Mes As Integer = Format(Data, "MM")
        Dim UltimoDia As Integer = Date.DaysInMonth(Ano, Mes)
        Return UltimoDia
    End Function

    ''' <summary>
    ''' With Sunday as the first day, Sunday is 1 and Saturday is 7, and both leave 1 when divided
    ''' by 6. Monday to Friday leave 2, 3, 4, 5 and 0. Values that are not dates return False.
    ''' </summary>
    Public Function IsWeekend(ByVal vntDate As Object) As Boolean Implements TalroLio.IsWeekend 'Vai retornar se a data de final de semana
        If IsDate(vntDate) Then
            If Weekday(vntDate, FirstDayOfWeek.Sunday) Mod 6 = 1 Then
                IsWeekend = True            'reorna verdadeiro se for final de semana
            Else
                IsWeekend = False           'reoprna falso se não é final de semana
            End If
        Else
            IsWeekend = False      'se não é data retorna False
        End If
    End Function

    ''' <summary>
    ''' Blocks the calling thread for Valor milliseconds, so a UI thread stops responding meanwhile.
    ''' A non-numeric Valor throws to the caller.
    ''' </summary>
    Public Function Tempo(ByVal Valor As String) As Boolean Implements TalroLio.Tempo
        Threading.Thread.Sleep(CInt(Valor))
        Return True
    End Function

    ''' <summary>
    ''' Reads, writes or deletes a string value under HKEY_CURRENT_USER\Software\TalroLio NET,
    ''' optionally in subkey Chave. Apaga selects deletion; otherwise a non-empty Texto is written
    ''' and an empty one means read, so an empty string can never be stored. Reading a missing key
    ''' or value returns Nothing.
    ''' </summary>
    Public Function Registro(Optional ByVal Campo As String = "", Optional ByVal Texto As String = "", Optional ByVal Chave As String = "", Optional ByVal Apaga As Boolean = False) As String Implements TalroLio.Registro
        Try
            Registro = String.Empty
            If Apaga = False Then
                If Texto <> "" Then
                    If Chave = "" Then
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TalroLio NET", Campo, Texto)
                    Else
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TalroLio NET\" & Chave, Campo, Texto)
                    End If

                Else
                    If Chave = "" Then
                        Registro = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TalroLio NET", Campo, Nothing)
                    Else
                        Registro = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TalroLio NET\" & Chave, Campo, Nothing)
                    End If
                End If
            Else            'Apaga
                Dim pasta_registro As RegistryKey
                If Chave = "" Then
                    pasta_registro = My.Computer.Registry.CurrentUser.OpenSubKey("Software\TalroLio NET", True)
                Else
                    pasta_registro = My.Computer.Registry.CurrentUser.OpenSubKey("Software\TalroLio NET\" & Chave, True)
                End If
                ' The key is opened writable. A missing key skips deletion quietly, while a
                ' missing value makes DeleteValue throw, which shows the error message.
                If pasta_registro Is Nothing = False Then pasta_registro.DeleteValue(Campo)
            End If
        Catch ex As Exception
            Registro = String.Empty
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Copies the folder tree with the Windows progress and error dialogs. Errors are not caught
    ''' here and reach the caller.
    ''' </summary>
    Public Function CopiarPasta(ByVal Origem As String, ByVal Destino As String) As Boolean Implements TalroLio.CopiarPasta
        My.Computer.FileSystem.CopyDirectory(Origem, Destino, FileIO.UIOption.AllDialogs)
        Return True
    End Function

    ''' <summary>
    ''' Creates the folder and any missing parent folders; an existing folder is not an error.
    ''' </summary>
    Public Function CriarPasta(ByVal Caminho As String) As Boolean Implements TalroLio.CriarPasta
        My.Computer.FileSystem.CreateDirectory(Caminho)
    End Function

    ''' <summary>
    ''' Deletes the folder with all its files and subfolders, without confirmation.
    ''' </summary>
    Public Function ExcluirPasta(ByVal Caminho As String) As Boolean Implements TalroLio.ExcluirPasta
        My.Computer.FileSystem.DeleteDirectory(Caminho, FileIO.DeleteDirectoryOption.DeleteAllContents)
    End Function

    ''' <summary>
    ''' Registers a system ODBC data source by writing its settings as string values under
    ''' HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\ plus the source name. It then lists the name
    ''' under 'ODBC Data Sources'. Writing under HKEY_LOCAL_MACHINE normally needs administrator
    ''' rights, and any failure shows one generic message.
    ''' </summary>
    Public Function CreateMySqlODBC(ByVal strODBCName As String, ByVal strMySqlServer As String, ByVal strMySqlUser As String, ByVal strMySqlPassword As String, ByVal strMySqlDB As String, ByVal strMySqlDescription As String, Optional ByVal strMySqlDriver As String = "C:\Windows\System32\myodbc3.dll", Optional ByVal strMySqlOption As String = "3", Optional ByVal strMySqlPort As String = "3306", Optional ByVal strMySqlStmt As String = "") As Boolean Implements TalroLio.CreateMySqlODBC
        Try
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\" & strODBCName, "Database", strMySqlDB)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\" & strODBCName, "Description", strMySqlDescription)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\" & strODBCName, "Driver", strMySqlDriver)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\" & strODBCName, "Option", strMySqlOption)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\" & strODBCName, "Password", strMySqlPassword)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\" & strODBCName, "Port", strMySqlPort)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\" & strODBCName, "Server", strMySqlServer)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\" & strODBCName, "Stmt", strMySqlStmt)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\" & strODBCName, "User", strMySqlUser)
            ' The data source is listed last, after its settings exist, paired with the driver
            ' name string.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\ODBC\ODBC.INI\ODBC Data Sources", strODBCName, "MySQL ODBC 3.51 Driver")
        Catch ex As Exception
            MsgBox("Erro ao criar conexao ODBC.", MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    Public Function Existe(ByVal Arquivo As String) As Boolean Implements TalroLio.Existe
        Return File.Exists(Arquivo)
    End Function

    ''' <summary>
    ''' Increments an alphanumeric code like an odometer, starting from the rightmost character. A
    ''' to Y and 0 to 8 step up by one and stop; Z wraps to A and 9 wraps to 0, carrying left.
    ''' Characters outside A–Z and 0–9 are passed over by the carry. Text is upper-cased first. So
    ''' 'A9Z' gives 'B0A', and 'ZZ' wraps to 'AA' without growing.
    ''' </summary>
    Public Function Incrementa(ByVal Texto As String) As String Implements TalroLio.Incrementa
        Dim Aux As Integer
        Incrementa = String.Empty
        Dim Tamanho As Integer
        Tamanho = Len(Texto)
        Texto = UCase(Texto)
        Dim iAlfa() As String
        ' Positions 1 to Tamanho hold the characters. Index 0 stays Nothing and adds nothing when
        ' the result is joined.
        ReDim iAlfa(Tamanho)
        Dim Indice As String
        For Aux = 1 To UBound(iAlfa)
            iAlfa(Aux) = Mid(Texto, Aux, 1)
        Next Aux

        For Aux = 1 To UBound(iAlfa)
            Indice = UBound(iAlfa) - (Aux - 1)
            'Controle de alphanumerico
            If Asc(iAlfa(Indice)) >= 65 And Asc(iAlfa(Indice)) <= 90 Then
                If Asc(iAlfa(Indice)) = 90 Or Asc(iAlfa(Indice)) = 122 Then
                    If Asc(iAlfa(Indice)) = 90 Then
                        iAlfa(Indice) = "A"
                    End If
                Else
                    iAlfa(Indice) = Chr(Asc(iAlfa(Indice)) + 1)
                    Exit For
                End If
            Else
                'Controle de numerico
                If Asc(iAlfa(Indice)) > 47 And Asc(iAlfa(Indice)) < 58 Then
                    If Asc(iAlfa(Indice)) = 57 Then
                        ' A 9 in the first position turns into 'A' rather than 0. So '99' becomes
                        ' 'A0', and numeric codes roll into letters instead of wrapping to '00'.
                        If Indice = 1 Then
                            iAlfa(Indice) = "A"
                        Else
                            iAlfa(Indice) = "0"
                        End If
                    Else
                        iAlfa(Indice) = Chr(Asc(iAlfa(Indice)) + 1)
                        Exit For
                    End If
                End If
            End If
        Next Aux

        ' Joins the characters back together. Trim on the partial result drops spaces that end up
        ' inside, keeping only a space in the last position.
        For Aux = LBound(iAlfa) To UBound(iAlfa)
            Incrementa = Trim(Incrementa) & iAlfa(Aux)
        Next Aux

    End Function

    ''' <summary>
    ''' Date mask helper for key presses: only digits and backspace pass the check. When the text
    ''' holds 2 or 5 characters a '/' is appended, and at 13 a ':' is appended, with the caret moved
    ''' to the end each time. With text '12' and a digit key, the text becomes '12/'.
    ''' </summary>
    Public Function Data(ByVal OBJ As Object, ByVal Keyasc As Integer) As String Implements TalroLio.Data
        'Como colocar data no txt

        Try
            Data = String.Empty
            If (Keyasc >= 48 And Keyasc <= 57) Or Keyasc = 8 Then
                If Keyasc <> 8 Then
                    If (Len(OBJ.Text) = 2) Or (Len(OBJ.Text) = 5) Then
                        OBJ.Text = OBJ.Text + "/"
                        'Recuperando a posição atual do cursor 
                        OBJ.SelStart = Len(OBJ.Text)
                    ElseIf Len(OBJ.Text) = 13 Then
                        OBJ.Text = OBJ.Text + ":"
                        'Recuperando a posição atual do cursor 
                        OBJ.SelStart = Len(OBJ.Text)
                    End If
                End If
            Else
                Keyasc = 0
            End If
        Catch ex As Exception
            Data = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' A SPED date field: text that reads as a date is written in Formato (ddMMyyyy or MMyyyy);
    ''' any other text, an empty one included, is written as given.
    ''' </summary>
    Protected Function DataSPED(ByVal Texto As String, ByVal Formato As String) As String
        ' IsDate is checked before CDate, so the conversion only runs on text that parses.
        Return If(IsDate(Texto), Format(CDate(Texto), Formato), Texto)
    End Function

    ''' <summary>
    ''' Reformats date text as dd/MM/yyyy for Tipo 1 or yyyy-MM-dd for any other Tipo. It adds HH:mm
    ''' when the input is longer than 10 characters, which is taken to mean it carries a time. Empty
    ''' input returns an empty string without a message.
    ''' </summary>
    Public Function FormataData(Optional ByVal Data As String = "", Optional ByVal Tipo As Integer = 1) As String Implements TalroLio.FormataData
        'Tipo de formatação 1 = dd/mm/yyyy
        'Tipo diferente de 1 é 2= yyyy-MM-dd
        Try
            FormataData = String.Empty
            If Data <> "" Then
                ' CDate throws on unreadable text before IsDate runs, so bad input is reported by
                ' the catch below.
                If IsDate(CDate(Data)) = False Then
                    MsgBox("Erro no formato da data informada, verifique.", MsgBoxStyle.Critical, "TalroLio")
                    FormataData = String.Empty
                    Exit Function
                End If

                'Com Tempo?
                If Tipo = 1 Then
                    If Len(Data) > 10 Then
                        FormataData = Format(CDate(Data), "dd/MM/yyyy HH:mm")
                    Else
                        FormataData = Format(CDate(Data), "dd/MM/yyyy")
                    End If
                Else
                    If Len(Data) > 10 Then
                        FormataData = Format(CDate(Data), "yyyy-MM-dd HH:mm")
                    Else
                        FormataData = Format(CDate(Data), "yyyy-MM-dd")
                    End If
                End If
            End If

        Catch ex As Exception
            ' Error 13 is the Visual Basic type-mismatch code that a failed CDate raises.
            ' Unreadable dates therefore get the format message, and other errors get the generic
            ' one.
            If Err.Number = 13 Then
                MsgBox("Erro no formato da data informada, verifique.", MsgBoxStyle.Critical, "TalroLio")
            Else
                MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
            End If
            FormataData = String.Empty
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Tipo 1 uses the Brazilian culture (comma decimal) and Tipo 2 the US one (point decimal),
    ''' both with the shared DecimalValor count. Any other Tipo uses two decimals in the Brazilian
    ''' culture. The F format has no thousands separator, so with DecimalValor 3, 1234.5 gives
    ''' '1234,500' or '1234.500'.
    ''' </summary>
    Public Function FormataValor(Optional ByVal Valor As Double = 0, Optional ByVal Tipo As Integer = 1) As String Implements TalroLio.FormataValor
        'Utilzar a propriedade "DecimalValor" para determinar as casas depois da vidrgula.
        Try
            FormataValor = String.Empty
            If Tipo = 1 Then
                FormataValor = Valor.ToString("F" & DecimalValor, CultureInfo.CreateSpecificCulture("pt-BR"))
            ElseIf Tipo = 2 Then
                FormataValor = Valor.ToString("F" & DecimalValor, CultureInfo.CreateSpecificCulture("en-US"))
            Else
                FormataValor = Valor.ToString("F2", CultureInfo.CreateSpecificCulture("pt-BR"))
            End If
        Catch ex As Exception
            FormataValor = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same formatting as FormataValor, driven by the shared DecimalQde count for quantities.
    ''' </summary>
    Public Function FormataQde(Optional ByVal Quantidade As Double = 0, Optional ByVal Tipo As Integer = 1) As String Implements TalroLio.FormataQde
        'Utilzar a propriedade "DecimalQde" para determinar as casas depois da vidrgula.
        Try
            FormataQde = String.Empty
            If Tipo = 1 Then
                FormataQde = Quantidade.ToString("F" & DecimalQde, CultureInfo.CreateSpecificCulture("pt-BR"))
            ElseIf Tipo = 2 Then
                FormataQde = Quantidade.ToString("F" & DecimalQde, CultureInfo.CreateSpecificCulture("en-US"))
            Else
                FormataQde = Quantidade.ToString("F2", CultureInfo.CreateSpecificCulture("pt-BR"))
            End If
        Catch ex As Exception
            FormataQde = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Starts Aplicativo through the shell when Status is True. Otherwise it kills every running
    ''' process with that name, given without the .exe extension. If starting or killing fails, for
    ''' example when access is denied, it shows a message and returns False.
    ''' </summary>
    Public Function Processo(ByVal Aplicativo As String, Optional ByVal Status As Boolean = True) As Boolean Implements TalroLio.Processo
        Try
            Processo = False
            If Status Then      'Vai abrir o progama 
                Process.Start(Aplicativo)
            Else                'Vai terminar o programa
                Dim Pro() As Process = Process.GetProcessesByName(Aplicativo)
                For Each Executar As Process In Pro
                    Executar.Kill()
                Next
            End If
            Processo = True
        Catch ex As Exception
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
            Processo = False
        End Try
    End Function

    ''' <summary>
    ''' Time mask helper: digits and backspace pass, and a ':' is appended when the text holds 2 or
    ''' 5 characters. Six digits typed in a row therefore build 'HH:mm:ss'.
    ''' </summary>
    Public Function Hora(ByVal OBJ As Object, ByVal Keyasc As Integer) As String Implements TalroLio.Hora
        'Como colocar horas no txt

        Hora = String.Empty
        If (Keyasc >= 48 And Keyasc <= 57) Or Keyasc = 8 Then
            If Keyasc <> 8 Then
                If (Len(OBJ.Text) = 2) Or (Len(OBJ.Text) = 5) Then
                    OBJ.Text = OBJ.Text + ":"
                    'Recuperando a posição atual do cursor 
                    OBJ.SelStart = Len(OBJ.Text)
                End If
            End If
        Else
            Keyasc = 0
        End If
    End Function

    ''' <summary>
    ''' Blocks keyboard and mouse input for the whole system when Estado is True and releases it
    ''' when False, through user32 BlockInput. Input stays blocked until a call with False, or until
    ''' Ctrl+Alt+Del is pressed.
    ''' </summary>
    Public Function Teclado(ByVal Estado As Boolean) As Boolean Implements TalroLio.Teclado
        BlockInput(Estado)
    End Function

    ''' <summary>
    ''' Runs a control-panel or shell command chosen by Tipo through rundll32, without waiting for
    ''' it to finish. Matching is case-sensitive, and an unknown Tipo runs nothing yet still returns
    ''' True. False means Shell itself failed.
    ''' </summary>
    Public Function Controle(Optional ByVal Tipo As String = "") As Boolean Implements TalroLio.Controle
        'PAINEL = Painel de Controle
        'COOKIE = Limpar Cookie
        'Tudo = Limpar TODA a Navegação
        'DATA = Data e Hora
        '    - ODBC
        'ESTACAO = Bloquear estação de Trabalho
        'IMPRESSORA = Painel de controle das impressoras
        Try
            Controle = False
            If Tipo = "ODBC" Then
                Shell("rundll32 shell32.dll,Control_RunDLL odbccp32.cpl", AppWinStyle.MinimizedFocus)
            ElseIf Tipo = "PAINEL" Then
                Shell("RunDll32.exe shell32.dll, Control_RunDLL", AppWinStyle.MinimizedFocus)
            ElseIf Tipo = "TEMPORARIO" Then
                Shell("RunDll32.exe shell32.dll, Control_RunDLL", AppWinStyle.MinimizedFocus)
            ElseIf Tipo = "COOKIE" Then
                Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 2", AppWinStyle.MinimizedFocus)
            ElseIf Tipo = "TUDO" Then
                Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 255", AppWinStyle.MinimizedFocus)
            ElseIf Tipo = "DATA" Then
                Shell("RunDll32.exe shell32.dll,Control_RunDLL timedate.cpl", AppWinStyle.MinimizedFocus)
            ElseIf Tipo = "ESTACAO" Then
                Shell("RunDll32.exe user32.dll,LockWorkStation", AppWinStyle.MinimizedFocus)
            ElseIf Tipo = "IMPRESSORA" Then
                Shell("Rundll32 Shell32.dll,SHHelpShortcuts_RunDLL PrintersFolder", AppWinStyle.MinimizedFocus)
            End If
            Controle = True
        Catch ex As Exception
            Controle = False
        End Try
    End Function

    ''' <summary>
    ''' Returns the year followed directly by the upper-cased abbreviated month name of the current
    ''' culture, with no separator.
    ''' </summary>
    Public Function VerMes(ByVal Data As Date) As String Implements TalroLio.VerMes
        Try
            Dim Ano As String = Format(Data, "yyyy")
            Dim Mes As String = UCase(MonthName(Month(Data), True))
            VerMes = Ano & Mes
        Catch ex As Exception
            VerMes = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Fixes Texto to exactly Tamanho characters, cutting longer text and padding shorter text with
    ''' spaces on the right, so Direita('ABC', 5) gives 'ABC  '. Texto is ByRef, so the caller's
    ''' variable is cut too.
    ''' </summary>
    Public Function Direita(Optional ByRef Texto As String = "", Optional ByVal Tamanho As Integer = 0) As String Implements TalroLio.Direita
        Direita = String.Empty
        Texto = Mid(Texto, 1, Tamanho)
        Direita = Texto.PadRight(Tamanho, " ")
        Return Direita
    End Function

    ''' <summary>
    ''' Same cut as Direita, but padded on the left, which right-aligns the text: Esquerda('42', 5)
    ''' gives '   42'. Texto is ByRef here as well.
    ''' </summary>
    Public Function Esquerda(Optional ByRef Texto As String = "", Optional ByVal Tamanho As Integer = 0) As String Implements TalroLio.Esquerda
        Esquerda = String.Empty
        Texto = Mid(Texto, 1, Tamanho)
        Esquerda = Texto.PadLeft(Tamanho, " ")
        Return Esquerda
    End Function

    ''' <summary>
    ''' Removes entries from the form's system menu, including Close, Move, Minimize, Maximize and
    ''' Restore. This also takes away the matching title-bar actions, such as the close button. Each
    ''' call fetches the menu handle again with bRevert False.
    ''' </summary>
    Public Function TravaFormulario(ByVal Formulario As Form) As Boolean
        RemoveMenu(GetSystemMenu(Formulario.Handle, False), 0, &H800)
        RemoveMenu(GetSystemMenu(Formulario.Handle, False), SC_CLOSE, 0)
        RemoveMenu(GetSystemMenu(Formulario.Handle, False), &HF000, 0)
        RemoveMenu(GetSystemMenu(Formulario.Handle, False), SC_MOVE, 0)
        RemoveMenu(GetSystemMenu(Formulario.Handle, False), SC_MINIMIZE, 0)
        RemoveMenu(GetSystemMenu(Formulario.Handle, False), SC_MAXIMIZE, 0)
        RemoveMenu(GetSystemMenu(Formulario.Handle, False), SC_RESTORE, 0)

    End Function

    ''' <summary>
    ''' Opens the file in Notepad in a maximized window without waiting. Arquivo is passed as the
    ''' whole argument line.
    ''' </summary>
    Public Function VerArquivo(ByVal Arquivo As String) As Boolean Implements TalroLio.VerArquivo
        Try
            Dim Comando As New System.Diagnostics.Process()
            Comando.StartInfo.FileName = "notepad.exe"
            Comando.StartInfo.Arguments = Arquivo
            Comando.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            Comando.Start()
        Catch ex As Exception
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Appends Conteudo plus a line break to the file at Local, creating the file if it is missing.
    ''' StreamWriter writes UTF-8 without a byte-order mark. Errors show a message.
    ''' </summary>
    Public Function GravaArquivo(ByRef Local As String, ByRef Conteudo As String) As Boolean Implements TalroLio.GravaArquivo
        Try
            Dim FileWrite As New StreamWriter(Local, True) 'Cópia Append/True
            FileWrite.WriteLine(Conteudo)
            FileWrite.Close()
            FileWrite.Dispose()
            FileWrite = Nothing
        Catch ex As Exception
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Pads with zeros on the right up to QdeZero characters. Longer text is returned whole, unlike
    ''' Direita, which cuts.
    ''' </summary>
    Public Function ZeroDireta(ByVal Texto As String, ByVal QdeZero As Integer) As String Implements TalroLio.ZeroDireta
        ZeroDireta = String.Empty
        ZeroDireta = Texto.PadRight(QdeZero, "0")
    End Function

    ''' <summary>
    ''' Pads with zeros on the left, so ZeroEsquerda('42', 5) gives '00042'. Text already longer
    ''' than QdeZero is not cut.
    ''' </summary>
    Public Function ZeroEsquerda(ByVal Texto As String, ByVal QdeZero As Integer) As String Implements TalroLio.ZeroEsquerda
        ZeroEsquerda = String.Empty
        ZeroEsquerda = Texto.PadLeft(QdeZero, "0")
    End Function

    '*************************************
    Private Function DeCifra(ByVal Texto As String) As String
        ' Reverses Cifra: it rebuilds the key the same way, decodes the Base64 text, decrypts it
        ' and reads the bytes as ASCII. Text that is not valid Base64, or that was made with
        ' another key, fails, shows a message and returns an empty string.
        Try
            ' The 16-byte MD5 hash of a fixed ASCII string serves as the Triple DES key. Cifra and
            ' DeCifra must derive it identically, or decryption fails.
            Des.Key = HashMD5.ComputeHash(System.Text.Encoding.ASCII.GetBytes("CHAVE_CRIPTOGRAFIA"))
            ' ECB mode encrypts each 8-byte block on its own and uses no IV, so nothing besides
            ' the key has to be stored for DeCifra to reverse Cifra.
            Des.Mode = CipherMode.ECB
            Dim encrypted As Byte()
            Dim desencrypta As ICryptoTransform = Des.CreateDecryptor()
            encrypted = Convert.FromBase64String(Texto)
            Return System.Text.ASCIIEncoding.ASCII.GetString(desencrypta.TransformFinalBlock(encrypted, 0, encrypted.Length))

        Catch ex As Exception
            DeCifra = ""
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Encrypts the ASCII bytes of Texto with Triple DES and the default PKCS7 padding and returns
    ''' the result as Base64. Characters outside ASCII become '?' before encryption, so DeCifra
    ''' cannot recover them.
    ''' </summary>
    Private Function Cifra(ByVal Texto As String) As String
        Try
            Cifra = String.Empty
            If Texto <> String.Empty Then
                Des.Key = HashMD5.ComputeHash(System.Text.Encoding.ASCII.GetBytes("CHAVE_CRIPTOGRAFIA"))
                Des.Mode = CipherMode.ECB
                Dim encrypta As ICryptoTransform = Des.CreateEncryptor()
                Dim Codificador As New System.Text.ASCIIEncoding()
                Dim Encriptcript() As Byte = Encoding.ASCII.GetBytes(Texto)
                Dim Codificado As String = Convert.ToBase64String(encrypta.TransformFinalBlock(Encriptcript, 0, Encriptcript.Length))
                Return Codificado
            End If
        Catch ex As Exception
            Cifra = ""
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' True encrypts through Cifra and False decrypts through DeCifra. Both share the instance's
    ''' Des object, so calls on one instance from several threads must not overlap.
    ''' </summary>
    Public Function Cripto(ByVal Texto As String, ByVal Operacao As Boolean) As String Implements TalroLio.Cripto
        'True = Criptografa
        'False = Descriptografa
        If Operacao Then
            Return Cifra(Texto)
        Else
            Return DeCifra(Texto)
        End If
    End Function

    ''' <summary>
    ''' Shared buffer behind RegistroMD5, filled by Gera_AMD5; every instance reads and writes the
    ''' same value.
    ''' </summary>
    Public Shared VarRegistroMD5 As String
    Public Property RegistroMD5() As String
        Set(ByVal _VarRegistro As String)
            VarRegistroMD5 = _VarRegistro
        End Set
        Get
            Return VarRegistroMD5
        End Get
    End Property

    ''' <summary>
    ''' Shows a folder picker rooted at My Computer and returns the chosen path with a trailing
    ''' backslash. Cancel returns an empty string.
    ''' </summary>
    Public Function Dialogo_Local() As String Implements TalroLio.Dialogo_Local
        Dialogo_Local = String.Empty
        Try
            Dim Dialogo As DialogResult
            Dim Pasta As New FolderBrowserDialog
            Pasta.Description = "Selecione a pasta desejada."
            Pasta.RootFolder = Environment.SpecialFolder.MyComputer
            Dialogo = Pasta.ShowDialog()
            If Not (Dialogo = DialogResult.OK) Then Exit Function
            Dialogo_Local = Pasta.SelectedPath & "\"
        Catch ex As Exception
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Dialogo_Abrir(Optional ByVal Tipo As String = "*.*", Optional ByVal Inicializa As String = "C:\", Optional ByVal Titulo As String = "Escolha o arquivo") As String Implements TalroLio.Dialogo_Abrir

        Dialogo_Abrir = String.Empty
        Dim Abre As New OpenFileDialog
        Abre.InitialDirectory = Inicializa
        If Tipo <> "" Then
            Abre.Filter = Tipo
        Else
            Abre.Filter = "Arquivo TXT (*.txt)|*.txt|Todos Arquivos (*.*)|*.*|Imagem JPG (*.JPG)|*.JPG|Imagem JPEG (*.JPEG)|*.JPEG|Imagem BMP (*.BMP)|*.BMP"
        End If
        Abre.FilterIndex = 2
        Abre.RestoreDirectory = True
        Abre.Title = Titulo

        If Abre.ShowDialog() = DialogResult.OK Then
            Try
                If File.Exists(Abre.FileName) Then Dialogo_Abrir = Abre.FileName
                Exit Function
            Catch ex As Exception
                Dialogo_Abrir = String.Empty
                MsgBox("Não foi possivel ler o disco de origem.", MsgBoxStyle.Critical, "TalroLio")
            End Try
        End If
    End Function

    Public Function Dialogo_Fonte() As String Implements TalroLio.Dialogo_Fonte
        Dialogo_Fonte = String.Empty
    End Function

    Public Function Dialogo_Impressora() As String Implements TalroLio.Dialogo_Impressora
        Dialogo_Impressora = String.Empty
    End Function

    Public Function Dialogo_Salvar() As String Implements TalroLio.Dialogo_Salvar
        Dialogo_Salvar = String.Empty
    End Function

    ''' <summary>
    ''' Returns the picked color as Str(ToArgb()). Opaque colors have alpha 255, which makes the
    ''' Integer negative, so the text starts with '-'; Str puts a leading space before non-negative
    ''' values. Cancel returns an empty string.
    ''' </summary>
    Public Function Dialogo_Cor() As String Implements TalroLio.Dialogo_Cor
        Dialogo_Cor = String.Empty
        Dim abre As ColorDialog = New ColorDialog()
        If abre.ShowDialog() = DialogResult.OK Then
            Try
                Dialogo_Cor = Str(abre.Color.ToArgb())
            Catch ex As Exception
                Dialogo_Cor = String.Empty
                MsgBox("Não foi possivel ler o disco de origem.", MsgBoxStyle.Critical, "TalroLio")
            End Try
        End If
    End Function

    ''' <summary>
    ''' Maps each character through XlateDigit, turning letters into digits and leaving other
    ''' characters upper-cased.
    ''' </summary>
    Public Function LetraToNumero(ByVal Texto As String) As String Implements TalroLio.LetraToNumero
        Dim Contador As Integer
        LetraToNumero = String.Empty
        For Contador = 1 To Len(Texto)
            LetraToNumero = LetraToNumero & XlateDigit(Mid$(Texto, Contador, 1))
        Next
    End Function

    ''' <summary>
    ''' Groups letters three per digit by arithmetic on their codes: A–C give 2, D–F 3, G–I 4, J–L
    ''' 5, M–O 6, P 7, R–S 7, T–V 8 and W–Y 9, while Q and Z give 0. For example, 'D' is 68, and (68
    ''' + 1) \ 3 + 28 = 51, which is '3'.
    ''' </summary>
    Public Function XlateDigit(ByVal C As String) As String
        C = UCase(C)
        Select Case C
            Case "A" To "P"
                XlateDigit = Chr((Asc(C) + 1) \ 3 + 28)
            Case "R" To "Y"
                XlateDigit = Chr(Asc(C) \ 3 + 28)
            Case "Q", "Z"
                XlateDigit = "0"
            Case Else
                XlateDigit = C
        End Select
    End Function

    ''' <summary>
    ''' Sums the character codes of Texto, so 'AB' gives 65 + 66 = 131.
    ''' </summary>
    Public Function VerAscii(ByVal Texto As String) As Double Implements TalroLio.VerAscii
        Dim Contador As Integer

        Try
            VerAscii = 0
            For Contador = 1 To Len(Texto)
                VerAscii = Val(VerAscii) + Val(Asc(Mid$(Texto, Contador, 1)))
            Next
        Catch ex As Exception
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Returns Valor as upper-case hex text: 255 gives 'FF'. Negatives show their 32-bit two's
    ''' complement, so -1 gives 'FFFFFFFF'.
    ''' </summary>
    Public Function ConvertDecHex(ByRef Valor As Integer) As String Implements TalroLio.ConvertDecHex
        Dim Resultado As String
        Resultado = Hex(Valor)
        Return Resultado
    End Function

    ''' <summary>
    ''' Looks up a Brazilian postal code on a public XML web service, with the hyphen removed, and
    ''' copies the first row into the Cep properties. Result '1' fills state, city, neighborhood and
    ''' street. Result '2' fills only state and city, leaving CepBairro and CepEndereco with earlier
    ''' values. Anything else returns False, and network or parse errors show the exception text and
    ''' return False.
    ''' </summary>
    Public Function BuscaCep(ByVal CEP As String) As Boolean Implements TalroLio.BuscaCep

        Dim Sucesso As Boolean = False

        Try
            Dim dsCep As New DataSet
            Dim resultado As String

            Dim Configuracao As New XmlReaderSettings()
            ' DTD processing is prohibited and no resolver is set, so reading the response does
            ' not process DTDs or fetch external entities and documents.
            Configuracao.DtdProcessing = DtdProcessing.Prohibit
            Configuracao.XmlResolver = Nothing
            Using Leitor As XmlReader = XmlReader.Create("http://cep.republicavirtual.com.br/web_cep.php?cep=" & CEP.Replace("-", "").Trim & "&formato=xml", Configuracao)
                ' DataSet.ReadXml infers the tables from the elements, so the fields below are
                ' read by column name from the first row of the first table.
                dsCep.ReadXml(Leitor)
            End Using

            If Not IsNothing(dsCep) AndAlso dsCep.Tables(0).Rows.Count > 0 Then

                ' The 'resultado' field selects the case; only '1' and '2' count as found.
                resultado = dsCep.Tables(0).Rows(0).Item("resultado").ToString

                Select Case resultado
                    Case "1"
                        CepEstado = dsCep.Tables(0).Rows(0).Item("uf").ToString.Trim
                        CepCidade = dsCep.Tables(0).Rows(0).Item("cidade").ToString.Trim
                        CepBairro = dsCep.Tables(0).Rows(0).Item("bairro").ToString.Trim
                        CepEndereco = dsCep.Tables(0).Rows(0).Item("tipo_logradouro").ToString.Trim & " " & dsCep.Tables(0).Rows(0).Item("logradouro").ToString.Trim
                        Sucesso = True

                    Case "2"
                        CepEstado = dsCep.Tables(0).Rows(0).Item("uf").ToString.Trim
                        CepCidade = dsCep.Tables(0).Rows(0).Item("cidade").ToString.Trim
                        Sucesso = True

                    Case Else
                        Sucesso = False
                End Select
            End If

        Catch ex As Exception
            Sucesso = False
            MsgBox("Falha ao Buscar o número do CEP: " & vbCrLf & ex.ToString(), MsgBoxStyle.Critical, "TalroLio")
        End Try

        Return Sucesso
    End Function

    ''' <summary>
    ''' Queues one attachment path for the next Email call. Existence is checked only when Email
    ''' runs.
    ''' </summary>
    Public Function ArquivoADD(ByVal Arquivo As String) As Boolean Implements TalroLio.ArquivoADD

        Try
            LstArquivo.Add(Arquivo)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Postal-code fields filled by BuscaCep and read by the caller afterwards.
    ''' </summary>
    Private _CepBairro As String

    Public Property CepBairro() As String Implements TalroLio.CepBairro
        Get
            Return _CepBairro
        End Get
        Set(ByVal Valor As String)
            _CepBairro = Valor
        End Set
    End Property

    Private _CepCidade As String

    Public Property CepCidade() As String Implements TalroLio.CepCidade
        Get
            Return _CepCidade
        End Get
        Set(ByVal Valor As String)
            _CepCidade = Valor
        End Set
    End Property

    Private _CepEstado As String

    Public Property CepEstado() As String Implements TalroLio.CepEstado
        Get
            Return _CepEstado
        End Get
        Set(ByVal Valor As String)
            _CepEstado = Valor
        End Set
    End Property

    Private _CepEndereco As String

    Public Property CepEndereco() As String Implements TalroLio.CepEndereco
        Get
            Return _CepEndereco
        End Get
        Set(ByVal Valor As String)
            _CepEndereco = Valor
        End Set
    End Property

    Public Function ValidarEmail(ByVal Email As String) As Boolean Implements TalroLio.ValidarEmail

        Dim Expressao As String = "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$"

        If System.Text.RegularExpressions.Regex.IsMatch(Email, Expressao) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Builds a Code 128 set C string from digits. Each digit pair becomes one character with code
    ''' pair value + 32, and a start character, check character and stop character wrap the result.
    ''' The check sum starts at the start character's value 105 and adds each pair value times its
    ''' position, modulo 103. For '123' the pairs are 01 and 23, so the sum is 105 + 1×1 + 23×2 =
    ''' 152, and 152 mod 103 = 49 gives check 'Q'.
    ''' </summary>
    Public Function GerarCODE128C(ByVal Texto As String) As String Implements TalroLio.GerarCODE128C
        Dim StrCod128c As String
        GerarCODE128C = String.Empty
        Dim Letra As String
        Dim C As Integer
        Dim STR_BARRAS As String
        Dim Inicio As String
        Dim Final As String
        Dim SOMA As Integer
        Dim i As Integer
        Dim codint As Integer

        Try
            If Texto <> "" Then
                'FND1 como primeiro caracter
                Inicio = Chr(137)
                'Codigo com FND2 para marcar final
                Final = Chr(138)
                ' The start character's code minus 32 is its symbol value, 105, which seeds the
                ' check sum.
                SOMA = Asc(Inicio) - 32

                'Remove espaços em branco
                StrCod128c = Trim(Texto)
                codint = Len(StrCod128c)

                ' Set C encodes two digits per symbol, so an odd count is made even with a leading
                ' zero: '123' becomes '0123'.
                If (codint Mod 2) <> 0 Then
                    StrCod128c = "0" & StrCod128c
                    codint = Len(StrCod128c)
                End If

                STR_BARRAS = ""
                For C = 1 To codint Step 2
                    ' Val reads each pair, so non-digit text gives a smaller or zero value instead
                    ' of an error.
                    STR_BARRAS = STR_BARRAS & Chr(Val(Mid(StrCod128c, C, 2)) + 32)
                Next C


                StrCod128c = STR_BARRAS
                codint = Len(StrCod128c)

                For C = 1 To codint
                    'Calculo do digito de controle
                    i = Asc(Mid(StrCod128c, C, 1)) - 32
                    SOMA = SOMA + (i * C)
                Next C

                Letra = Chr(SOMA Mod 103 + 32)
                StrCod128c = Inicio & StrCod128c & Letra & Final

                'Corrige os codigos 32 e 127; o 128 (valor 96) fica, como o inicio (137) e o final (138)
                StrCod128c = Replace(StrCod128c, " ", Chr(232))
                ' Value 0, which becomes a space, and value 95, which becomes code 127, are
                ' replaced by substitute characters, so the string contains neither. The start and
                ' stop characters are left alone.
                StrCod128c = Replace(StrCod128c, Chr(127), Chr(192))
                StrCod128c = Replace(StrCod128c, "€", Chr(128))

                GerarCODE128C = StrCod128c
            End If
        Catch ex As Exception
            GerarCODE128C = String.Empty
            MsgBox("Erro no sistema: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Follows the same read, write and delete rules as Registro, but with Chave first in the
    ''' parameter list.
    ''' </summary>
    Public Function Configurar(Optional ByVal Chave As String = "", Optional ByVal Campo As String = "", Optional ByVal Texto As String = "", Optional ByVal Apaga As Boolean = False) As String Implements TalroLio.Configurar
        Try
            Configurar = String.Empty
            If Apaga = False Then
                If Texto <> "" Then
                    If Chave = "" Then
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TalroLio NET", Campo, Texto)
                    Else
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TalroLio NET\" & Chave, Campo, Texto)
                    End If

                Else
                    If Chave = "" Then
                        Configurar = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TalroLio NET", Campo, Nothing)
                    Else
                        Configurar = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TalroLio NET\" & Chave, Campo, Nothing)
                    End If
                End If
            Else            'Apaga
                Dim pasta_registro As RegistryKey
                If Chave = "" Then
                    pasta_registro = My.Computer.Registry.CurrentUser.OpenSubKey("Software\TalroLio NET", True)
                Else
                    pasta_registro = My.Computer.Registry.CurrentUser.OpenSubKey("Software\TalroLio NET\" & Chave, True)
                End If
                If pasta_registro Is Nothing = False Then pasta_registro.DeleteValue(Campo)
            End If
        Catch ex As Exception
            Configurar = String.Empty
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Kills every process named Retaguarda, then Cupom, then Venda. The first Kill that fails
    ''' stops the sequence, shows a message and returns False, leaving the later names running.
    ''' </summary>
    Public Function FecharTalroLio() As Boolean Implements TalroLio.FecharTalroLio
        Try
            FecharTalroLio = True

            Dim ProcessoRetaguarda() As Process = Process.GetProcessesByName("Retaguarda")
            For Each Retaguarda As Process In ProcessoRetaguarda
                Retaguarda.Kill()
            Next

            Dim ProcessoCupom() As Process = Process.GetProcessesByName("Cupom")
            For Each Cupom As Process In ProcessoCupom
                Cupom.Kill()
            Next

            Dim ProcessoVenda() As Process = Process.GetProcessesByName("Venda")
            For Each Venda As Process In ProcessoVenda
                Venda.Kill()
            Next

        Catch ex As Exception
            FecharTalroLio = False
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Sets the system date and then the time from one parsed value, through the Visual Basic Today
    ''' and TimeOfDay setters. Changing the clock needs the matching Windows privilege, and a
    ''' refusal shows a message and returns False. Formatting to dd/MM/yyyy and parsing back assumes
    ''' the current culture reads the day before the month.
    ''' </summary>
    Public Function AtualizaDataHora(ByVal DataHora As String) As Boolean Implements TalroLio.AtualizaDataHora
        Try
            Today = CDate(Format(CDate(DataHora), "dd/MM/yyyy"))
            TimeOfDay = CDate(Format(CDate(DataHora), "HH:mm:ss"))
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Empties the attachment list without sending, dropping paths queued by ArquivoADD.
    ''' </summary>
    Public Function ArquivoDEL() As Boolean Implements TalroLio.ArquivoDEL
        Try
            ArquivoDEL = True
            LstArquivo.Clear()
        Catch ex As Exception
            ArquivoDEL = False
            MsgBox("Erro no sistema:" & vbCr & "Número: " & Err.Number & vbCr & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

End Class
