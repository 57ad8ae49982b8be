' Drives fuel pump controllers of three kinds, chosen by the Modelo string ("COMPANY", "MEDLIQ" or
' "VWTECH"), behind one COM-visible interface. Each public method branches on Modelo, calls that
' model's communication functions, and unpacks the fixed-position text replies into the public
' properties. Set Modelo and DecQDE first, then call Conecta, then read or set pump data, then
' call Desconecta. Most results and error codes come back through shared properties such as
' Retorno, Texto, Comando, Litro and Total rather than through return values, so each call
' overwrites what the previous one left. Caught exceptions and most device errors are shown in
' message boxes instead of being raised.
Imports System.Windows.Forms
''' <summary>
''' With ClassInterfaceType.None, COM clients reach this class only through the TalroLioBomba
''' interface.
''' </summary>
<System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)>
Public Class Alsalia_BOMBA

    Inherits Alsalia_Funcao
    Implements TalroLioBomba


#Region "Variáveis Privadas"
    ''' <summary>
    ''' Holds the last raw sale text, or one of the markers LerVenda writes: "SEM RESPOSTA", "0", or
    ''' "STs" followed by a status.
    ''' </summary>
    Dim _Texto As String
    Dim _Versao As String
    Dim _Modelo As String
    Dim _Retorno As Integer

    ''' <summary>
    ''' Request frame for the "COMPANY" model. After VB_SendReceiveText the code reads the
    ''' controller's reply back out of it, so it ends up holding the last reply.
    ''' </summary>
    Dim _Comando As String
    ''' <summary>
    ''' Timeout for the sale read in LerVenda, stored as text and converted to a number when it is
    ''' passed on.
    ''' </summary>
    Dim _Espera As String

    ''' <summary>
    ''' Number of decimal digits in volume fields. Only 2 and 3 are parsed; any other value leaves
    ''' Litro unparsed, along with Encerrante in the "VWTECH" sale.
    ''' </summary>
    Dim _DecQDE As Integer
    Dim _DecVAL As Integer

    Dim _Bico As String
    Dim _Valor As Double
    Dim _Litro As Double
    Dim _Total As Double
    Dim _DtAbastece As String
    Dim _Encerrante As Double
    Dim _IDCliente As String
    Dim _IDFrentista As String
#End Region

    Public Sub New()
        ' Espera is a String property, so 2000 is stored as "2000" and becomes a number again when
        ' LerVenda passes it as the timeout.
        Espera = 2000
    End Sub

#Region "Propriedades Publicas"
    Public Property Texto() As String Implements TalroLioBomba.Texto
        Get
            Return _Texto
        End Get
        Set(ByVal value As String)
            _Texto = value
        End Set
    End Property
    Public Property Versao() As String Implements TalroLioBomba.Versao
        Get
            Return _Versao
        End Get
        Set(ByVal value As String)
            _Versao = value
        End Set
    End Property
    Public Property Modelo() As String Implements TalroLioBomba.Modelo
        Get
            Return _Modelo
        End Get
        Set(ByVal value As String)
            _Modelo = value
        End Set
    End Property
    Public Property Retorno() As Integer Implements TalroLioBomba.Retorno
        Get
            Return _Retorno
        End Get
        Set(ByVal value As Integer)
            _Retorno = value
        End Set
    End Property
    Public Property Comando() As String Implements TalroLioBomba.Comando
        Get
            Return _Comando
        End Get
        Set(ByVal value As String)
            _Comando = value
        End Set
    End Property
    Public Property Espera() As String Implements TalroLioBomba.Espera
        Get
            Return _Espera
        End Get
        Set(ByVal value As String)
            _Espera = value
        End Set
    End Property
    Public Property DecQDE() As Integer Implements TalroLioBomba.DecQDE
        Get
            Return _DecQDE
        End Get
        Set(ByVal value As Integer)
            _DecQDE = value
        End Set
    End Property
    Public Property DecVAL() As Integer Implements TalroLioBomba.DecVAL
        Get
            Return _DecVAL
        End Get
        Set(ByVal value As Integer)
            _DecVAL = value
        End Set
    End Property
    Public Property Bico() As String Implements TalroLioBomba.Bico
        Get
            Return _Bico
        End Get
        Set(ByVal value As String)
            _Bico = value
        End Set
    End Property
    Public Property Valor() As Double Implements TalroLioBomba.Valor
        Get
            Return _Valor
        End Get
        Set(ByVal value As Double)
            _Valor = value
        End Set
    End Property
    Public Property Litro() As Double Implements TalroLioBomba.Litro
        Get
            Return _Litro
        End Get
        Set(ByVal value As Double)
            _Litro = value
        End Set
    End Property
    Public Property Total() As Double Implements TalroLioBomba.Total
        Get
            Return _Total
        End Get
        Set(ByVal value As Double)
            _Total = value
        End Set
    End Property
    Public Property DtAbastece() As String Implements TalroLioBomba.DtAbastece
        Get
            Return _DtAbastece
        End Get
        Set(ByVal value As String)
            _DtAbastece = value
        End Set
    End Property
    Public Property Encerrante() As Double Implements TalroLioBomba.Encerrante
        Get
            Return _Encerrante
        End Get
        Set(ByVal value As Double)
            _Encerrante = value
        End Set
    End Property
    Public Property IDCliente() As String Implements TalroLioBomba.IDCliente
        Get
            Return _IDCliente
        End Get
        Set(ByVal value As String)
            _IDCliente = value
        End Set
    End Property
    Public Property IDFrentista() As String Implements TalroLioBomba.IDFrentista
        Get
            Return _IDFrentista
        End Get
        Set(ByVal value As String)
            _IDFrentista = value
        End Set
    End Property
#End Region

#Region "Metodos Privados"

#End Region

#Region "Metodos Publicos"
    ''' <summary>
    ''' Opens the link for the current Modelo. The outcome is left in Retorno, and an unrecognised
    ''' Tipo or Modelo leaves Retorno as the previous call set it. Endereco is handed to each
    ''' library as given, and Porta is used only by the "VWTECH" TCP path.
    ''' </summary>
    Public Function Conecta(Optional ByVal Tipo As String = "COM", Optional ByVal Endereco As String = "", Optional ByVal Porta As String = "") As Integer Implements TalroLioBomba.Conecta
        Try

            If Modelo = "COMPANY" Then
                If Tipo = "COM" Then
                    ' "COM" and "USB" both open a serial link with Endereco, and only "TCP" opens
                    ' a socket.
                    Retorno = VB_OpenSerial(Endereco)
                ElseIf Tipo = "TCP" Then
                    Retorno = VB_OpenSocket(Endereco)
                ElseIf Tipo = "USB" Then
                    Retorno = VB_OpenSerial(Endereco)
                End If
            ElseIf Modelo = "MEDLIQ" Then
                If Tipo = "COM" Or Tipo = "TCP" Or Tipo = "USB" Then
                    If Not Endereco = "" Then
                        Retorno = InicializaComunicacao(Endereco)
                    Else
                        ' An empty Endereco falls back to a fixed default address.
                        Retorno = InicializaComunicacao("192.168.0.180")
                    End If

                    ' Only this model checks the result here, and a non-zero code is reported as a
                    ' connection failure.
                    If Not Retorno = 0 Then
                        MsgBox("Erro ao conectar no concetrador MEDLIQ pela DLL.", MsgBoxStyle.Critical, "TalroLio")
                    End If

                End If
            ElseIf Modelo = "VWTECH" Then
                If Tipo = "COM" Then
                    Retorno = VwTech_ConectaCOM(Endereco, "", 0)
                ElseIf Tipo = "TCP" Then
                    Retorno = VwTech_ConectaTCP(0, Endereco, Porta)
                ElseIf Tipo = "USB" Then
                    Retorno = VwTech_ConectaCOM(Endereco, "", 0)
                End If
            End If

        Catch ex As Exception
            ' VB.NET fills the Err object from the caught exception, so Err.Number and
            ' Err.Description describe ex.
            MsgBox("Erro no sistema:" & Chr(13) & "Número: " & Err.Number & Chr(13) & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Returns the library's close result directly. If Modelo matches none of the three, the
    ''' Integer function returns its default 0.
    ''' </summary>
    Public Function Desconecta(Optional ByVal Tipo As String = "COM") As Integer Implements TalroLioBomba.Desconecta
        Try
            If Modelo = "COMPANY" Then
                If Tipo = "COM" Then
                    ' For this model any Tipo other than "COM" takes the socket branch.
                    Return VB_CloseSerial()
                Else
                    Return VB_CloseSocket()
                End If
            ElseIf Modelo = "MEDLIQ" Then
                If Tipo = "COM" Then
                    ' Both branches call Finalizar, so Tipo makes no difference for this model.
                    Return Finalizar()
                Else
                    Return Finalizar()
                End If
            ElseIf Modelo = "VWTECH" Then
                If Tipo = "COM" Then
                    Return VwTech_DescontaCOM()
                Else
                    Return VwTech_DescontaTCP()
                End If
            End If
        Catch ex As Exception
            MsgBox("Erro no sistema:" & Chr(13) & "Número: " & Err.Number & Chr(13) & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Sends a caller-built frame unchanged on the "COMPANY" link with a timeout of 2100. The
    ''' return value is always the empty string, and the outcome is in Retorno, where 0 means the
    ''' send failed.
    ''' </summary>
    Public Function SetComando(ByVal StrComando As String) As String Implements TalroLioBomba.SetComando
        Try
            SetComando = String.Empty

            If Modelo = "COMPANY" Then
                Retorno = VB_SendReceiveText(StrComando, 2100)
                If Retorno = 0 Then
                    MsgBox("Erro ao Enviar Comando.", MsgBoxStyle.Critical, "TalroLio")
                End If
            ElseIf Modelo = "MEDLIQ" Then

            ElseIf Modelo = "VWTECH" Then

            End If

        Catch ex As Exception
            SetComando = String.Empty
            MsgBox("Erro no sistema:" & Chr(13) & "Número: " & Err.Number & Chr(13) & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Reads the encerrante for nozzle Bico into Litro, and into Total for the other two models.
    ''' Tipo "$" versus anything else changes only the "COMPANY" frame and timeout; the other models
    ''' make the same call in both branches. The function returns the raw reply buffer for "MEDLIQ"
    ''' and "VWTECH" and an empty string for "COMPANY", whose reply stays in Comando. Litro is reset
    ''' first but Total is not, so a failed read leaves the previous Total.
    ''' </summary>
    Public Function LerEncerrante(ByVal Bico As String, Optional ByVal Tipo As String = "L") As String Implements TalroLioBomba.LerEncerrante
        Try
            Litro = 0


            LerEncerrante = ""


            If Tipo = "$" Then
                If Modelo = "COMPANY" Then

                    ' Every "COMPANY" command in this class is built the same way: "(" + body +
                    ' check + ")". Here the body is "&T", the nozzle and "$", and the check is the
                    ' last two characters of ConvertDecHex(VerAscii(body)).
                    Comando = "(&T" & Bico & "$" & Microsoft.VisualBasic.Right(ConvertDecHex(VerAscii("&T" & Bico & "$")), 2) & ")"
                    Retorno = VB_SendReceiveText(Comando, 2100)

                    ' Retorno 0 and 11 are treated as failures; any other value leads to parsing
                    ' the reply now held in Comando.
                    If Retorno = 0 Then
                        MsgBox("Erro ao ler ENCERRANTE do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    ElseIf Retorno = 11 Then
                        MsgBox("Falha de ENVIO no ENCERRANTE do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    ElseIf DecQDE = 2 Then
                        ' Inside this method Bico is the ByVal parameter, which hides the
                        ' property, so these assignments change only the local copy.
                        Bico = Mid(Comando, 4, 2)
                        ' Litro is a Double, so the "integer,decimals" text is converted using the
                        ' current culture's decimal separator. With a comma separator and DecQDE
                        ' 2, characters 6-11 "001234" and 12-13 "56" give 1234.56. With DecQDE 3
                        ' the split moves one place left, so "00123" and "456" give 123.456.
                        Litro = Mid(Comando, 6, 6) & "," & Mid(Comando, 12, 2)
                    ElseIf DecQDE = 3 Then
                        Bico = Mid(Comando, 4, 2)
                        Litro = Mid(Comando, 6, 5) & "," & Mid(Comando, 11, 3)
                    End If

                ElseIf Modelo = "MEDLIQ" Then
                    ' Pre-sized to 22 spaces so the library call has room to write its reply into
                    ' the string.
                    LerEncerrante = Space(22)
                    Retorno = Medliq_EncerranteLT(LerEncerrante, Bico)

                    If Retorno = 0 Then
                        If DecQDE = 2 Then
                            Bico = Mid(LerEncerrante, 1, 2)
                            ' With DecQDE 2 the layout is: characters 1-2 nozzle, 3-10 volume,
                            ' 11-18 Total. For example, "01" "001234" "56" "004567" "89" gives
                            ' Litro 1234.56 and Total 4567.89.
                            Litro = Mid(LerEncerrante, 3, 6) & "," & Mid(LerEncerrante, 9, 2)
                            Total = Mid(LerEncerrante, 11, 6) & "," & Mid(LerEncerrante, 17, 2)
                        ElseIf DecQDE = 3 Then
                            Bico = Mid(LerEncerrante, 1, 2)
                            Litro = Mid(LerEncerrante, 3, 5) & "," & Mid(LerEncerrante, 8, 3)
                            Total = Mid(LerEncerrante, 11, 5) & "," & Mid(LerEncerrante, 16, 3)
                        End If
                    End If
                ElseIf Modelo = "VWTECH" Then
                    ' This model uses a 24-character buffer, and its fields start one position
                    ' later than the "MEDLIQ" ones: nozzle at 2-3, volume at 4-11, Total at 12-19.
                    LerEncerrante = Space(24)

                    Retorno = VwTech_EncerranteLT(Bico, LerEncerrante)

                    If Retorno = 0 Then
                        If DecQDE = 2 Then
                            Bico = Mid(LerEncerrante, 2, 2)
                            Litro = Mid(LerEncerrante, 4, 6) & "," & Mid(LerEncerrante, 10, 2)
                            Total = Mid(LerEncerrante, 12, 6) & "," & Mid(LerEncerrante, 18, 2)
                        ElseIf DecQDE = 3 Then
                            Bico = Mid(LerEncerrante, 2, 2)
                            Litro = Mid(LerEncerrante, 4, 5) & "," & Mid(LerEncerrante, 9, 3)
                            Total = Mid(LerEncerrante, 12, 5) & "," & Mid(LerEncerrante, 17, 3)
                        End If
                    End If
                End If
            Else

                If Modelo = "COMPANY" Then
                    Comando = "(&T" & Bico & "L" & Microsoft.VisualBasic.Right(ConvertDecHex(VerAscii("&T" & Bico & "L")), 2) & ")"
                    ' The "L" variant differs from the "$" one only in the body letter and in the
                    ' longer timeout of 2500; the reply is parsed identically.
                    Retorno = VB_SendReceiveText(Comando, 2500)

                    If Retorno = 0 Then
                        MsgBox("Erro ao ler ENCERRANTE do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    ElseIf Retorno = 11 Then
                        MsgBox("Falha de ENVIO no ENCERRANTE do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    ElseIf DecQDE = 2 Then
                        Bico = Mid(Comando, 4, 2)
                        Litro = Mid(Comando, 6, 6) & "," & Mid(Comando, 12, 2)
                    ElseIf DecQDE = 3 Then
                        Bico = Mid(Comando, 4, 2)
                        Litro = Mid(Comando, 6, 5) & "," & Mid(Comando, 11, 3)
                    End If

                ElseIf Modelo = "MEDLIQ" Then
                    LerEncerrante = Space(22)
                    Retorno = Medliq_EncerranteLT(LerEncerrante, Bico)
                    If Retorno = 0 Then
                        If DecQDE = 2 Then
                            Bico = Mid(LerEncerrante, 1, 2)
                            Litro = Mid(LerEncerrante, 3, 6) & "," & Mid(LerEncerrante, 9, 2)
                            Total = Mid(LerEncerrante, 11, 6) & "," & Mid(LerEncerrante, 17, 2)
                        ElseIf DecQDE = 3 Then
                            Bico = Mid(LerEncerrante, 1, 2)
                            Litro = Mid(LerEncerrante, 3, 5) & "," & Mid(LerEncerrante, 8, 3)
                            Total = Mid(LerEncerrante, 11, 5) & "," & Mid(LerEncerrante, 16, 3)
                        End If
                    Else

                        ' Only this branch reports a non-zero code. The "$" branch for the same
                        ' model fails silently and leaves Litro at 0.
                        MsgBox("Erro no CONCENTRADOR: " & Retorno & " execute novamente o comando.", MsgBoxStyle.Information, "TalroLio")
                    End If

                ElseIf Modelo = "VWTECH" Then
                    LerEncerrante = Space(24)

                    Retorno = VwTech_EncerranteLT(Bico, LerEncerrante)

                    If Retorno = 0 Then
                        If DecQDE = 2 Then
                            Bico = Mid(LerEncerrante, 2, 2)
                            Litro = Mid(LerEncerrante, 4, 6) & "," & Mid(LerEncerrante, 10, 2)
                            Total = Mid(LerEncerrante, 12, 6) & "," & Mid(LerEncerrante, 18, 2)
                        ElseIf DecQDE = 3 Then
                            Bico = Mid(LerEncerrante, 2, 2)
                            Litro = Mid(LerEncerrante, 4, 5) & "," & Mid(LerEncerrante, 9, 3)
                            Total = Mid(LerEncerrante, 12, 5) & "," & Mid(LerEncerrante, 17, 3)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' On an exception the return value is cleared, but Litro and Total keep whatever was
            ' assigned before the failure.
            LerEncerrante = String.Empty
            MsgBox("Erro no sistema:" & Chr(13) & "Número: " & Err.Number & Chr(13) & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try



    End Function
    ''' <summary>
    ''' For "COMPANY", returns the raw reply to "(&amp;S)", or an empty string when the reply is
    ''' "()". For "MEDLIQ", returns the 24-character status text, or "0" when the call fails. For
    ''' "VWTECH", returns an empty string. LerVenda calls this for "MEDLIQ" when no sale is pending.
    ''' </summary>
    Public Function LerEstado(Optional ByVal Bico As String = "") As String Implements TalroLioBomba.LerEstado
        Try
            LerEstado = String.Empty

            If Modelo = "COMPANY" Then
                Comando = "(&S)"
                Retorno = VB_SendReceiveText(Comando, 2500)

                ' An empty reply frame "()" returns the empty string set above.
                If Comando = "()" Then
                    Exit Function
                Else
                    LerEstado = Comando
                End If
            ElseIf Modelo = "MEDLIQ" Then
                Dim Estado As String

                Estado = Space(24)
                Retorno = LeStatusTxt(Estado)
                If Retorno = 0 Then
                    LerEstado = Estado
                Else
                    LerEstado = "0"
                End If

            ElseIf Modelo = "VWTECH" Then

            End If

        Catch ex As Exception
            LerEstado = String.Empty
            MsgBox("Erro no sistema:" & Chr(13) & "Número: " & Err.Number & Chr(13) & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function
    ''' <summary>
    ''' Reads one finished sale into Valor, Total, Litro, Encerrante, IDFrentista, Bico and
    ''' DtAbastece, and sets Texto to show what happened. Texto is "SEM RESPOSTA" when there is no
    ''' reply and "0" when nothing is pending. It is "STs" plus the status when only a status is
    ''' available, and the raw sale text otherwise. Only the "VWTECH" path returns the raw buffer;
    ''' the others return an empty string.
    ''' </summary>
    Public Function LerVenda() As String Implements TalroLioBomba.LerVenda

        Try
            Texto = String.Empty
            LerVenda = String.Empty
            ' DoEvents processes pending window messages before the blocking device call, so the
            ' host window can repaint and respond.
            System.Windows.Forms.Application.DoEvents()

            If Modelo = "COMPANY" Then
                Texto = "(&@66)"

                ' Texto is both the request and, after the call, the reply. Espera is converted
                ' from text to the timeout here.
                If VB_SendReceiveText(Texto, Espera) = 0 Then
                    Texto = "SEM RESPOSTA"
                    ' Bico and IDFrentista are Strings, so 0 becomes "0", and DtAbastece becomes
                    ' the current date and time as text. Litro and IDCliente are not reset and
                    ' keep their earlier values.
                    Bico = 0
                    Valor = 0
                    Total = 0
                    Encerrante = 0
                    IDFrentista = 0
                    DtAbastece = Now
                    Exit Function
                ElseIf Texto <> "(0)" Then
                    ' "(&I)" goes out through VB_SendText, without reading a reply, before the
                    ' fields are parsed from Texto.
                    VB_SendText("(&I)")
                    ' Reply layout: price at 15 plus 16-18 (e.g. "4" and "599" give 4.599), Total
                    ' at 3-6 plus 7-8, and volume in 9-14 split by DecQDE. The encerrante is at
                    ' 39-48 with two decimals, IDFrentista at 51-66 and the nozzle at 25-26. Each
                    ' value is converted through the current culture's decimal separator.
                    Valor = Mid(Texto, 15, 1) & "," & Mid(Texto, 16, 3)
                    Total = Mid(Texto, 3, 4) & "," & Mid(Texto, 7, 2)
                    If DecQDE = "3" Then
                        Litro = Mid(Texto, 9, 3) & "," & Mid(Texto, 12, 3)
                    ElseIf DecQDE = "2" Then
                        Litro = Mid(Texto, 9, 4) & "," & Mid(Texto, 13, 2)
                    End If
                    Encerrante = Mid(Texto, 39, 8) & "," & Mid(Texto, 47, 2)
                    IDFrentista = Mid(Texto, 51, 16)
                    Bico = Mid(Texto, 25, 2)
                    ' The date is built from characters 27-28 and 33-34 plus the two-digit year
                    ' from the local clock, not from the reply. The time comes from characters
                    ' 29-30 and 31-32.
                    DtAbastece = Mid(Texto, 27, 2) & "/" & Mid(Texto, 33, 2) & "/" & Format(Date.Now, "yy") & " " & Mid(Texto, 29, 2) & ":" & Mid(Texto, 31, 2)
                Else

                    ' The reply "(0)" means no sale, so the controller is then queried with "(&V)"
                    ' using a short timeout of 500.
                    Comando = "(&V)"
                    Retorno = VB_SendReceiveText(Comando, 500)

                    If Comando = "(0)" Then
                        Texto = "0"
                    Else
                        ' Strips the outer parentheses: a reply "(ABC)" of length 5 gives Mid(2,
                        ' 3) = "ABC" and Texto "STsABC".
                        Texto = "STs" & Mid(Comando, 2, Len(Comando) - 2)
                    End If

                End If
            ElseIf Modelo = "MEDLIQ" Then

                ' Pre-sized 56-character buffer that the library call fills with the sale record.
                Texto = Space(56)
                Retorno = LeAbastecidaTxt(Texto, "1")
                If Retorno = 0 Then

                    ' The text "0", an empty string or 56 zeros means no sale. The fields here are
                    ' bare digit runs scaled by division, so no separator is involved: characters
                    ' 9-16 "00012345" give Total 123.45, and 17-20 "4599" give Valor 4.599.
                    If Not Texto = "0" And Not Texto = "" And Not Texto = "00000000000000000000000000000000000000000000000000000000" Then
                        Bico = Mid(Texto, 41, 2)
                        Total = Mid(Texto, 9, 8) / 100
                        Valor = Mid(Texto, 17, 4) / 1000
                        If DecQDE = "3" Then
                            ' DecQDE 3 divides by 1000 and DecQDE 2 by 100, so "00012345" becomes
                            ' 12.345 or 123.45.
                            Litro = Mid(Texto, 1, 8) / 1000
                        ElseIf DecQDE = "2" Then
                            Litro = Mid(Texto, 1, 8) / 100
                        End If
                        Encerrante = Mid(Texto, 21, 10) / 100
                        IDFrentista = Mid(Texto, 53, 4)
                        DtAbastece = Mid(Texto, 43, 2) & "/" & Mid(Texto, 45, 2) & "/" & Mid(Texto, 47, 2) & " " & Mid(Texto, 49, 2) & ":" & Mid(Texto, 51, 2)
                    Else
                        ' With this model LerEstado returns the status text, or "0" when its call
                        ' fails; anything other than "0" is prefixed with "STs".
                        Texto = LerEstado()
                        If Texto <> "0" Then
                            Texto = "STs" & Texto
                        End If
                    End If

                Else
                    Texto = "SEM RESPOSTA"
                    Bico = 0
                    Valor = 0
                    Total = 0
                    Encerrante = 0
                    IDFrentista = 0
                    DtAbastece = Now
                    Exit Function
                End If

            ElseIf Modelo = "VWTECH" Then

                ' Pre-sized 61-character buffer. Retorno is not checked here: a sale counts as
                ' present when characters 7-10 are not blank.
                LerVenda = Space(61)
                Retorno = VwTech_LerVenda(LerVenda)
                If Not Trim(Mid(LerVenda, 7, 4)) = "" Then

                    ' Layout: price at 27 plus 28-30, volume at 31-38, Total at 39-46, encerrante
                    ' at 47-54, IDCliente at 55-60 and IDFrentista at 59-61. The volume and
                    ' encerrante are split by DecQDE, and each text value is converted through the
                    ' current culture.
                    Valor = Mid(LerVenda, 27, 1) & "," & Mid(LerVenda, 28, 3)
                    Total = Mid(LerVenda, 39, 6) & "," & Mid(LerVenda, 45, 2)
                    IDCliente = Mid(LerVenda, 55, 6)
                    IDFrentista = Mid(LerVenda, 59, 3)
                    If DecQDE = 2 Then
                        Litro = Mid(LerVenda, 31, 6) & "," & Mid(LerVenda, 37, 2)
                        Encerrante = Mid(LerVenda, 47, 6) & "," & Mid(LerVenda, 53, 2)
                    ElseIf DecQDE = 3 Then
                        Litro = Mid(LerVenda, 31, 5) & "," & Mid(LerVenda, 36, 3)
                        Encerrante = Mid(LerVenda, 47, 5) & "," & Mid(LerVenda, 52, 3)
                    End If
                    Bico = Mid(LerVenda, 11, 2)
                    ' Unlike the other models, the time includes seconds. The date comes from
                    ' characters 19-20, 21-22 and 23-24, and the time from 13-14, 15-16 and 17-18.
                    DtAbastece = Mid(LerVenda, 19, 2) & "/" & Mid(LerVenda, 21, 2) & "/" & Mid(LerVenda, 23, 2) & " " & Mid(LerVenda, 13, 2) & ":" & Mid(LerVenda, 15, 2) & ":" & Mid(LerVenda, 17, 2)

                    Texto = LerVenda

                    ' The sale is deleted by its key in characters 7-10 only after every field has
                    ' been copied. A conversion error above jumps to Catch first, which leaves the
                    ' record on the controller.
                    Call VwTech_ApagaVenda(Mid(LerVenda, 7, 4))
                Else
                    ' With no sale, the function returns the buffer as the call left it.
                    Texto = "0"
                    Bico = 0
                    Valor = 0
                    Total = 0
                    Encerrante = 0
                    IDFrentista = 0
                    DtAbastece = Now
                End If
            End If
        Catch ex As Exception
            LerVenda = String.Empty
            MsgBox("Erro no sistema:" & Chr(13) & "Número: " & Err.Number & Chr(13) & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function
    ''' <summary>
    ''' Only "COMPANY" sends anything, and the Integer result is left at its default. The body is
    ''' "&amp;P" + nozzle + ZeroEsquerda(LpNumero(Preco), 6), framed and checked as in
    ''' LerEncerrante.
    ''' </summary>
    Public Function SetAbastece(ByVal Bico As String, ByVal Preco As String, Optional ByVal Modo As String = "$") As Integer Implements TalroLioBomba.SetAbastece
        Try
            If Modelo = "COMPANY" Then
                Comando = "(&P" & Bico & ZeroEsquerda(LpNumero(Preco), 6) & Microsoft.VisualBasic.Right(ConvertDecHex(VerAscii("&P" & Bico & ZeroEsquerda(LpNumero(Preco), 6))), 2) & ")"
                Retorno = VB_SendReceiveText(Comando, 2500)
                ' Success means the reply is exactly "(P" + nozzle + ")"; any other reply,
                ' including no reply, shows the message.
                If Not (Comando = "(P" & Bico & ")") Then
                    MsgBox("Erro ao informar PRESET do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                End If
            ElseIf Modelo = "MEDLIQ" Then

            ElseIf Modelo = "VWTECH" Then

            End If

        Catch ex As Exception
            MsgBox("Erro no sistema:" & Chr(13) & "Número: " & Err.Number & Chr(13) & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try


    End Function
    ''' <summary>
    ''' "COMPANY" ignores DataHora and calls SetClock("AUTO"). "MEDLIQ" sends DataHora as 12 digits
    ''' (ddMMyyyyHHmm) and "VWTECH" as 10 digits (ddMMyyHHmm). CDate parses DataHora with the
    ''' current culture, and text it cannot parse throws into the Catch below.
    ''' </summary>
    Public Function SetData(ByVal DataHora As String) As Integer Implements TalroLioBomba.SetData
        Try
            If Modelo = "COMPANY" Then
                Retorno = SetClock("AUTO")

                ' A non-zero code exits without a message and stays in Retorno for the caller.
                If Not Retorno = 0 Then Exit Function

                MsgBox("Atualização de Data e Hora realizada com sucesso.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "TalroLio")
            ElseIf Modelo = "MEDLIQ" Then
                Retorno = AlteraDataHora(Format(CDate(DataHora), "ddMMyyyyHHmm"))

                If Not Retorno = 0 Then Exit Function

                MsgBox("Atualização de Data e Hora realizada com sucesso.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "TalroLio")
            ElseIf Modelo = "VWTECH" Then
                Retorno = VwTech_AlteraDH(Format(CDate(DataHora), "ddMMyyHHmm"))

                If Retorno = 0 Then
                    MsgBox("Atualização de Data e Hora realizada com sucesso.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "TalroLio")
                End If
            End If
        Catch ex As Exception
            MsgBox("Erro no sistema:" & Chr(13) & "Número: " & Err.Number & Chr(13) & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function
    Public Function SetEstado(ByVal Bico As String, ByVal Tipo As String) As Integer Implements TalroLioBomba.SetEstado

    End Function
    ''' <summary>
    ''' Tipo is a single letter. "COMPANY" accepts B, A, L, H and I, sends the same frame shape for
    ''' each, and expects "(M" + nozzle + ")" back. "MEDLIQ" maps B, A, L and H to "0", "1", "3" and
    ''' "4" and does nothing for I. Any other letter sends nothing and shows nothing.
    ''' </summary>
    Public Function SetModo(ByVal Bico As String, ByVal Tipo As String) As Integer Implements TalroLioBomba.SetModo
        Try
            If Modelo = "COMPANY" Then
                If Tipo = "B" Then

                    Comando = "(&M" & Bico & "B" & Microsoft.VisualBasic.Right(ConvertDecHex(VerAscii("&M" & Bico & "B")), 2) & ")"
                    Retorno = VB_SendReceiveText(Comando, 2500)

                    If Not Comando = "(M" & Bico & ")" Then
                        MsgBox("Erro ao alterar o MODO do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    End If
                ElseIf Tipo = "A" Then

                    Comando = "(&M" & Bico & "A" & Microsoft.VisualBasic.Right(ConvertDecHex(VerAscii("&M" & Bico & "A")), 2) & ")"
                    Retorno = VB_SendReceiveText(Comando, 2500)

                    If Not Comando = "(M" & Bico & ")" Then
                        MsgBox("Erro ao alterar o MODO do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    End If
                ElseIf Tipo = "L" Then

                    Comando = "(&M" & Bico & "L" & Microsoft.VisualBasic.Right(ConvertDecHex(VerAscii("&M" & Bico & "L")), 2) & ")"
                    Retorno = VB_SendReceiveText(Comando, 2500)

                    If Not Comando = "(M" & Bico & ")" Then
                        MsgBox("Erro ao alterar o MODO do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    End If
                ElseIf Tipo = "H" Then

                    Comando = "(&M" & Bico & "H" & Microsoft.VisualBasic.Right(ConvertDecHex(VerAscii("&M" & Bico & "H")), 2) & ")"
                    Retorno = VB_SendReceiveText(Comando, 2500)

                    If Not Comando = "(M" & Bico & ")" Then
                        MsgBox("Erro ao alterar o MODO do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")

                    End If
                ElseIf Tipo = "I" Then

                    Comando = "(&M" & Bico & "I" & Microsoft.VisualBasic.Right(ConvertDecHex(VerAscii("&M" & Bico & "I")), 2) & ")"
                    Retorno = VB_SendReceiveText(Comando, 2500)

                    If Not Comando = "(M" & Bico & ")" Then
                        MsgBox("Erro ao alterar o MODO do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    End If

                End If
            ElseIf Modelo = "MEDLIQ" Then
                If Tipo = "B" Then

                    ' The first argument is the mode code from the mapping above, and the second
                    ' is the nozzle.
                    Retorno = AlteraModoFuncionamento("0", Bico)
                    If Not Retorno = 0 Then

                        MsgBox("Erro ao alterar o MODO do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    End If
                ElseIf Tipo = "A" Then

                    Retorno = AlteraModoFuncionamento("1", Bico)
                    If Not Retorno = 0 Then

                        MsgBox("Erro ao alterar o MODO do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    End If
                ElseIf Tipo = "L" Then

                    Retorno = AlteraModoFuncionamento("3", Bico)
                    If Not Retorno = 0 Then

                        MsgBox("Erro ao alterar o MODO do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    End If
                ElseIf Tipo = "H" Then

                    Retorno = AlteraModoFuncionamento("4", Bico)
                    If Not Retorno = 0 Then

                        MsgBox("Erro ao alterar o MODO do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                    End If
                End If
            ElseIf Modelo = "VWTECH" Then

            End If

        Catch ex As Exception
            MsgBox("Erro no sistema:" & Chr(13) & "Número: " & Err.Number & Chr(13) & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function
    ''' <summary>
    ''' For "COMPANY" the body is "&amp;U" + nozzle + "00" + LpNumero(Preco), and success is the
    ''' reply "(U" + nozzle + ")"; the error message includes the actual reply. The other two
    ''' libraries take the same arguments in opposite order: price then nozzle for "MEDLIQ", nozzle
    ''' then price for "VWTECH".
    ''' </summary>
    Public Function SetPreco(ByVal Bico As String, ByVal Preco As String) As Integer Implements TalroLioBomba.SetPreco

        Try
            If Modelo = "COMPANY" Then
                Comando = "(&U" & Bico & "00" & LpNumero(Preco) & Microsoft.VisualBasic.Right(ConvertDecHex(VerAscii("&U" & Bico & "00" & LpNumero(Preco))), 2) & ")"
                Retorno = VB_SendReceiveText(Comando, 2500)

                If Not Comando = "(U" & Bico & ")" Then
                    MsgBox("Erro " & Comando & " ao MUDAR o preço do bico número: " & Bico, MsgBoxStyle.Information, "TalroLio")
                End If

            ElseIf Modelo = "MEDLIQ" Then

                Retorno = Medliq_AlteraVL(LpNumero(Preco), Bico)

                If Not Retorno = 0 Then
                    MsgBox("Erro " & Retorno & " na atualização de preço bico: " & Bico, MsgBoxStyle.Critical, "TalroLio")
                End If

            ElseIf Modelo = "VWTECH" Then

                Retorno = VwTech_AlteraVL(Bico, LpNumero(Preco))

                If Not Retorno = 0 Then
                    MsgBox("Erro na atualização de preço bico: " & Bico, MsgBoxStyle.Critical, "TalroLio")
                End If

            End If

            ' Tempo(1000) runs after the branch for every Modelo, including one that matches none;
            ' an exception in a branch skips it.
            Call Tempo(1000)
        Catch ex As Exception
            MsgBox("Erro no sistema:" & Chr(13) & "Número: " & Err.Number & Chr(13) & "Descrição: " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

End Class
