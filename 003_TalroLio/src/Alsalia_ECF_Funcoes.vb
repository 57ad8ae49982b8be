' Wraps several fiscal printer drivers behind the TalroLioECF contract, branching on the
' Impressora text to choose which vendor call to make. Consultar_DtHrECF reads the printer clock
' and reshapes the raw digits into a slashed date and a colon-separated time. Z_Pendente asks
' whether a Z reduction is pending and warns the operator with a message box. Both methods store
' each vendor status code in the shared iRetorno member and catch exceptions, turning them into an
' empty string or False.
Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao
    Implements TalroLioECF

#Region "METODOS"

    ''' <summary>
    ''' Returns the printer clock as "date time" text for the brand in Impressora; an unknown brand,
    ''' a failed printer call (all but DATAREGIS) or any exception gives String.Empty.
    ''' </summary>
    Public Function Consultar_DtHrECF() As String Implements TalroLioECF.Consultar_DtHrECF
        ' Set to empty at the start of the Try block, so a brand that matches none of the branches
        ' falls through to the final return with String.Empty.
        Dim retorno As String
        Try
            ' Both buffers start as ten spaces, so the emptiness checks below pass unless the
            ' vendor call replaces them with empty text; the call writes into them by reference.
            Dim Data As String = Space(10)
            Dim Hora As String = Space(10)
            retorno = String.Empty

            If Impressora = "DARUMA32" Then
                ' For this brand and the other DLL brands, success is a status of 1; any other
                ' value ends the method with an empty string, even if the buffers were partly
                ' filled.
                iRetorno = Daruma_FI_DataHoraImpressora(Data, Hora)
                If iRetorno <> 1 Then
                    Return String.Empty
                End If
                If Hora <> "" Then
                    ' Takes positions 1-2, 3-4 and 5-6 of the raw digits, so "123456" becomes
                    ' "12:34:56"; a shorter value gives shorter pieces from Mid rather than an
                    ' error.
                    Hora = Mid(Hora, 1, 2) + ":" + Mid(Hora, 3, 2) + ":" + Mid(Hora, 5, 2)
                End If
                If Data <> "" Then
                    ' Positions 1-2, 3-4 and 5-8 are joined with slashes, so "12345678" becomes
                    ' "12/34/5678".
                    Data = Mid(Data, 1, 2) + "/" + Mid(Data, 3, 2) + "/" + Mid(Data, 5, 4)
                End If
                retorno = Data + " " + Hora
                Return retorno
            End If

            If Impressora = "DARUMA" Then
                iRetorno = rDataHoraImpressora_ECF_Daruma(Data, Hora)
                If iRetorno <> 1 Then Return String.Empty
                If Hora <> "" Then
                    Hora = Mid(Hora, 1, 2) + ":" + Mid(Hora, 3, 2) + ":" + Mid(Hora, 5, 2)
                End If
                If Data <> "" Then
                    Data = Mid(Data, 1, 2) + "/" + Mid(Data, 3, 2) + "/" + Mid(Data, 5, 4)
                End If
                retorno = Data + " " + Hora
                Return retorno
            End If

            If Impressora = "BEMATECH" Then
                iRetorno = Bematech_FI_DataHoraImpressora(Data, Hora)
                If iRetorno <> 1 Then Return String.Empty
                If Hora <> "" Then
                    Hora = Mid(Hora, 1, 2) + ":" + Mid(Hora, 3, 2) + ":" + Mid(Hora, 5, 2)
                End If
                If Data <> "" Then
                    Data = Mid(Data, 1, 2) + "/" + Mid(Data, 3, 2) + "/" + Mid(Data, 5, 4)
                End If
                retorno = Data + " " + Hora
                Return retorno
            End If

            If Impressora = "EPSON" Then
                ' EPSON returns date and time together in one fifteen-character buffer held in the
                ' shared Str_Informacao member: the date fills characters 1-8 and the time fills
                ' characters 9-14.
                Str_Informacao = Space(15)
                iRetorno = EPSON_Obter_Hora_Relogio(Str_Informacao)
                ' Unlike the other brands, EPSON reports success as 0.
                If iRetorno <> 0 Then Return String.Empty
                Data = Mid(Str_Informacao, 1, 2) + "/" + Mid(Str_Informacao, 3, 2) + "/" + Mid(Str_Informacao, 5, 4)
                Hora = Mid(Str_Informacao, 9, 2) + ":" + Mid(Str_Informacao, 11, 2) + ":" + Mid(Str_Informacao, 13, 2)
                retorno = Data + " " + Hora
                Return retorno
            End If

            If Impressora = "DATAREGIS" Then
                ' DATAREGIS reads over the serial channel and has no status to check, so whatever
                ' text comes back is formatted and returned, even when one part is empty.
                Data = DataRegis_LeData(CanalSerial, "Data")
                Hora = DataRegis_LeHora(CanalSerial, "Hora")
                If Hora <> "" Then
                    Hora = Mid(Hora, 1, 2) + ":" + Mid(Hora, 3, 2) + ":" + Mid(Hora, 5, 2)
                End If
                If Data <> "" Then
                    Data = Mid(Data, 1, 2) + "/" + Mid(Data, 3, 2) + "/" + Mid(Data, 5, 4)
                End If
                retorno = Data + " " + Hora
                Return retorno
            End If

            If Impressora = "SWEDA" Then
                iRetorno = ECF_DataHoraImpressora(Data, Hora)
                If iRetorno <> 1 Then Return String.Empty
                If Hora <> "" Then
                    Hora = Mid(Hora, 1, 2) + ":" + Mid(Hora, 3, 2) + ":" + Mid(Hora, 5, 2)
                End If
                If Data <> "" Then
                    Data = Mid(Data, 1, 2) + "/" + Mid(Data, 3, 2) + "/" + Mid(Data, 5, 4)
                End If
                retorno = Data + " " + Hora
                Return retorno
            End If

            If Impressora = "ELGIN" Then
                iRetorno = Elgin_DataHoraImpressora(Data, Hora)
                If iRetorno <> 1 Then Return String.Empty
                If Hora <> "" Then
                    Hora = Mid(Hora, 1, 2) + ":" + Mid(Hora, 3, 2) + ":" + Mid(Hora, 5, 2)
                End If
                If Data <> "" Then
                    Data = Mid(Data, 1, 2) + "/" + Mid(Data, 3, 2) + "/" + Mid(Data, 5, 4)
                End If
                retorno = Data + " " + Hora
                Return retorno
            End If
        Catch ex As Exception
            retorno = String.Empty
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Returns True when the printer reports a pending Z reduction, and in that case a critical
    ''' message box warns the operator before the method returns; the box blocks until it is
    ''' dismissed.
    ''' </summary>
    Public Function Z_Pendente() As Boolean Implements TalroLioECF.Z_Pendente
        ' Defaults to False, so an unknown brand returns False without calling any driver.
        Dim ValorRetorno As Boolean
        Try
            If Impressora = "DARUMA32" Then
                Dim Retorno As String
                ' One-character buffer that the driver fills with "1" when a reduction is pending;
                ' any other content counts as not pending.
                Retorno = Space(1)
                iRetorno = Daruma_FI_VerificaZPendente(Retorno)
                If iRetorno = 1 Then
                    If Retorno = "1" Then
                        ValorRetorno = True
                        MsgBox("Aviso de REDUÇÃO Z PENDENTE...!!!" & vbCr & vbCr & "Está REDUÇÃO Z irá fechar o dia de movimento anterior." & vbCr & vbCr & "Nunca deixe de emitir a REDUÇÃO Z diariamente na impressora.", MsgBoxStyle.Critical, "TalroLio")
                        Return ValorRetorno
                    Else
                        ValorRetorno = False
                        Return ValorRetorno
                    End If
                Else
                    ' When the status call itself fails, the answer is whatever RetornoErro
                    ' reports, so a True here does not come from the printer flag and shows no
                    ' warning.
                    If RetornoErro() = True Then
                        ValorRetorno = True
                    Else
                        ValorRetorno = False
                    End If
                End If
                Return ValorRetorno
            End If

            If Impressora = "DARUMA" Then
                Dim Retorno As String
                Retorno = Space(1)
                iRetorno = rVerificarReducaoZ_ECF_Daruma(Retorno)
                If iRetorno = 1 Then
                    If Retorno = "1" Then
                        ValorRetorno = True
                        MsgBox("Aviso de REDUÇÃO Z PENDENTE...!!!" & vbCr & vbCr & "Está REDUÇÃO Z irá fechar o dia de movimento anterior." & vbCr & vbCr & "Nunca deixe de emitir a REDUÇÃO Z diariamente na impressora.", MsgBoxStyle.Critical, "TalroLio")
                        Return ValorRetorno
                    Else
                        ValorRetorno = False
                        Return ValorRetorno
                    End If
                Else
                    If RetornoErro() = True Then
                        ValorRetorno = True
                    Else
                        ValorRetorno = False
                    End If
                End If
                Return ValorRetorno
            End If

            If Impressora = "BEMATECH" Then
                Dim Retorno As String
                Retorno = Space(1)
                iRetorno = Bematech_FI_VerificaZPendente(Retorno)
                If iRetorno = 1 Then
                    If Retorno = "1" Then
                        ValorRetorno = True
                        MsgBox("Aviso de REDUÇÃO Z PENDENTE...!!!" & vbCr & vbCr & "Está REDUÇÃO Z irá fechar o dia de movimento anterior." & vbCr & vbCr & "Nunca deixe de emitir a REDUÇÃO Z diariamente na impressora.", MsgBoxStyle.Critical, "TalroLio")
                        Return ValorRetorno
                    Else
                        ValorRetorno = False
                        Return ValorRetorno
                    End If
                Else
                    If RetornoErro() = True Then
                        ValorRetorno = True
                    Else
                        ValorRetorno = False
                    End If
                End If
                Return ValorRetorno
            End If

            If Impressora = "EPSON" Then
                ' No pending check is made for EPSON or DATAREGIS; callers always get False for
                ' these brands.
                ValorRetorno = False
                Return ValorRetorno
            End If

            If Impressora = "DATAREGIS" Then
                ValorRetorno = False
                Return ValorRetorno
            End If

            If Impressora = "SWEDA" Then
                Dim Retorno As String
                Retorno = Space(1)
                iRetorno = ECF_VerificaZPendente(Retorno)
                If iRetorno = 1 Then
                    If Retorno = "1" Then
                        ValorRetorno = True
                        MsgBox("Aviso de REDUÇÃO Z PENDENTE...!!!" & vbCr & vbCr & "Está REDUÇÃO Z irá fechar o dia de movimento anterior." & vbCr & vbCr & "Nunca deixe de emitir a REDUÇÃO Z diariamente na impressora.", MsgBoxStyle.Critical, "TalroLio")
                        Return ValorRetorno
                    Else
                        ValorRetorno = False
                        Return ValorRetorno
                    End If
                Else
                    If RetornoErro() = True Then
                        ValorRetorno = True
                    Else
                        ValorRetorno = False
                    End If
                End If
                Return ValorRetorno
            End If

            If Impressora = "ELGIN" Then
                Dim Retorno As String
                Retorno = Space(1)
                Dim Retornoint As Int32 = 0
                ' ELGIN returns the flag as an integer, so it is converted to text to reuse the
                ' same "1" comparison as the other brands.
                iRetorno = Elgin_VerificaZPendente(Retornoint)
                Retorno = CStr(Retornoint)
                ' Unlike the other branches, this one does not return early; each path falls
                ' through to the final return with ValorRetorno.
                If iRetorno = 1 Then
                    If Retorno = "1" Then
                        ValorRetorno = True
                        MsgBox("Aviso de REDUÇÃO Z PENDENTE...!!!" & vbCr & vbCr & "Está REDUÇÃO Z irá fechar o dia de movimento anterior." & vbCr & vbCr & "Nunca deixe de emitir a REDUÇÃO Z diariamente na impressora.", MsgBoxStyle.Critical, "TalroLio")
                    Else
                        ValorRetorno = False
                    End If
                Else
                    If RetornoErro() = True Then
                        ValorRetorno = True
                    Else
                        ValorRetorno = False
                    End If
                End If
            End If
        Catch ex As Exception
            ' An exception is shown to the operator with the VB Err number and description, and is
            ' treated as no reduction pending.
            ValorRetorno = False
            MsgBox("Erro ao enviar o comando Z Pendente: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
        Return ValorRetorno
    End Function
#End Region

End Class
