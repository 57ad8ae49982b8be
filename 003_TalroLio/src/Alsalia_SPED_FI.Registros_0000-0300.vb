' Builds the opening block of a pipe-delimited SPED text file, one line per call, in a class that
' also exposes Integer record counters through the SPED_FI interface. Every Registro_ method
' rebuilds the shared Texto field from scratch as "|code|" followed by each field and a trailing
' pipe. It then passes Texto with the shared path Arquivo to GravaArquivo and adds one to that
' record's counter. Registro_0000 has to run first, because it deletes any file already at Arquivo
' before writing the 0000 and 0001 lines; the other methods leave the file in place and write in
' whatever order the caller uses. Each method catches any exception and shows a critical message
' box, which leaves the counter of the failing line unchanged.
#Region "Option"
Option Strict Off
Option Explicit On
#End Region


Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI

#Region "Variaveis"

    ''' <summary>
    ''' Auto-implemented counters for the later record blocks (1, F, M and 9) that SPED_FI requires.
    ''' Each starts at 0, and no method in this file reads or changes them, so they move only
    ''' through their setters.
    ''' </summary>
    Public Property Conta1500() As Integer Implements SPED_FI.Conta1500

    Public Property Conta1501() As Integer Implements SPED_FI.Conta1501

    Public Property Conta1502() As Integer Implements SPED_FI.Conta1502

    Public Property Conta1600() As Integer Implements SPED_FI.Conta1600

    Public Property Conta1610() As Integer Implements SPED_FI.Conta1610

    Public Property Conta1620() As Integer Implements SPED_FI.Conta1620

    Public Property Conta1700() As Integer Implements SPED_FI.Conta1700

    Public Property Conta1800() As Integer Implements SPED_FI.Conta1800

    Public Property Conta1809() As Integer Implements SPED_FI.Conta1809

    Public Property Conta1900() As Integer Implements SPED_FI.Conta1900

    Public Property Conta1990() As Integer Implements SPED_FI.Conta1990

    Public Property ContaF001() As Integer Implements SPED_FI.ContaF001

    Public Property ContaF010() As Integer Implements SPED_FI.ContaF010

    Public Property ContaF100() As Integer Implements SPED_FI.ContaF100

    Public Property ContaF111() As Integer Implements SPED_FI.ContaF111

    Public Property ContaF120() As Integer Implements SPED_FI.ContaF120

    Public Property ContaF129() As Integer Implements SPED_FI.ContaF129

    Public Property ContaF130() As Integer Implements SPED_FI.ContaF130

    Public Property ContaF139() As Integer Implements SPED_FI.ContaF139

    Public Property ContaF150() As Integer Implements SPED_FI.ContaF150

    Public Property ContaF200() As Integer Implements SPED_FI.ContaF200

    Public Property ContaF205() As Integer Implements SPED_FI.ContaF205

    Public Property ContaF210() As Integer Implements SPED_FI.ContaF210

    Public Property ContaF211() As Integer Implements SPED_FI.ContaF211

    Public Property ContaF500() As Integer Implements SPED_FI.ContaF500

    Public Property ContaF509() As Integer Implements SPED_FI.ContaF509

    Public Property ContaF510() As Integer Implements SPED_FI.ContaF510

    Public Property ContaF519() As Integer Implements SPED_FI.ContaF519

    Public Property ContaF525() As Integer Implements SPED_FI.ContaF525

    Public Property ContaF550() As Integer Implements SPED_FI.ContaF550

    Public Property ContaF559() As Integer Implements SPED_FI.ContaF559

    Public Property ContaF560() As Integer Implements SPED_FI.ContaF560

    Public Property ContaF569() As Integer Implements SPED_FI.ContaF569

    Public Property ContaF600() As Integer Implements SPED_FI.ContaF600

    Public Property ContaF700() As Integer Implements SPED_FI.ContaF700

    Public Property ContaF800() As Integer Implements SPED_FI.ContaF800

    Public Property ContaF990() As Integer Implements SPED_FI.ContaF990

    Public Property ContaM001() As Integer Implements SPED_FI.ContaM001

    Public Property ContaM100() As Integer Implements SPED_FI.ContaM100

    Public Property ContaM105() As Integer Implements SPED_FI.ContaM105

    Public Property ContaM110() As Integer Implements SPED_FI.ContaM110

    Public Property ContaM200() As Integer Implements SPED_FI.ContaM200

    Public Property ContaM210() As Integer Implements SPED_FI.ContaM210

    Public Property ContaM211() As Integer Implements SPED_FI.ContaM211

    Public Property ContaM220() As Integer Implements SPED_FI.ContaM220

    Public Property ContaM230() As Integer Implements SPED_FI.ContaM230

    Public Property ContaM300() As Integer Implements SPED_FI.ContaM300

    Public Property ContaM350() As Integer Implements SPED_FI.ContaM350

    Public Property ContaM400() As Integer Implements SPED_FI.ContaM400

    Public Property ContaM410() As Integer Implements SPED_FI.ContaM410

    Public Property ContaM500() As Integer Implements SPED_FI.ContaM500

    Public Property ContaM505() As Integer Implements SPED_FI.ContaM505

    Public Property ContaM510() As Integer Implements SPED_FI.ContaM510

    Public Property ContaM600() As Integer Implements SPED_FI.ContaM600

    Public Property ContaM610() As Integer Implements SPED_FI.ContaM610

    Public Property ContaM611() As Integer Implements SPED_FI.ContaM611

    Public Property ContaM620() As Integer Implements SPED_FI.ContaM620

    Public Property ContaM630() As Integer Implements SPED_FI.ContaM630

    Public Property ContaM700() As Integer Implements SPED_FI.ContaM700

    Public Property ContaM800() As Integer Implements SPED_FI.ContaM800

    Public Property ContaM810() As Integer Implements SPED_FI.ContaM810

    Public Property ContaM990() As Integer Implements SPED_FI.ContaM990

    Public Property Conta9001() As Integer Implements SPED_FI.Conta9001

    Public Property Conta9900() As Integer Implements SPED_FI.Conta9900

    Public Property Conta9990() As Integer Implements SPED_FI.Conta9990

    Public Property Conta9999() As Integer Implements SPED_FI.Conta9999

#End Region

    ''' <summary>
    ''' Writes the 0000 header and the 0001 line after it. It returns True after both writes; after
    ''' any exception it returns False, the Boolean default, once the message box closes.
    ''' </summary>
    Public Function Registro_0000(Optional ByVal Versao As String = "", Optional ByVal Finalidade As String = "0", Optional ByVal DtInicio As String = "", Optional ByVal DtFinal As String = "", Optional ByVal Nome As String = "", Optional ByVal Cnpj As String = "", Optional ByVal Cpf As String = "", Optional ByVal Uf As String = "", Optional ByVal Inscricao As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Municipal As String = "", Optional ByVal Suframa As String = "", Optional ByVal Perfil As String = "", Optional ByVal Atividade As String = "", Optional ByVal Movimento As String = "0") As Boolean Implements SPED_FI.Registro_0000

        Try
            '*** GRAVAR REGISTRO 0000 ***
            '*** SE EXISTE O ARQUIVO DE EFD ***
            If (IO.File.Exists(Arquivo)) Then
                '*** APAGAR O ARQUIVO ***
                IO.File.Delete(Arquivo)
            End If


            ' The delete above runs before any line is built. A call that later fails, for example
            ' on a bad date, still leaves no file at Arquivo, and calling this method after other
            ' records were written discards them.
            Texto = "|0000|"
            ' Versao goes through LpNumero with no length cut, while Finalidade is written exactly
            ' as given and defaults to "0".
            Texto = Texto & LpNumero(Versao) & "|"
            Texto = Texto & Finalidade & "|"
            ' CDate parses with the current culture and Format rewrites the date as eight digits;
            ' under Brazilian settings "05/03/2021" becomes 05032021. An empty or unparseable
            ' DtInicio or DtFinal makes CDate throw, so control lands in the Catch and the method
            ' returns False.
            Texto = Texto & Format(CDate(DtInicio), "ddMMyyyy") & "|"
            Texto = Texto & Format(CDate(DtFinal), "ddMMyyyy") & "|"
            ' The name is cut to its first 100 characters before trimming, so a long name whose
            ' 100th character is a space ends up shorter than 100.
            Texto = Texto & VB.Trim(Mid(Nome, 1, 100)) & "|"
            ' Mid from position 1 returns at most the given number of characters and returns
            ' shorter input unchanged, so an empty Cnpj or Cpf gives an empty field rather than an
            ' error.
            Texto = Texto & Mid(LpNumero(Cnpj), 1, 14) & "|"
            Texto = Texto & Mid(LpNumero(Cpf), 1, 11) & "|"
            Texto = Texto & Mid(Uf, 1, 2) & "|"
            ' Inscricao, Municipal, Suframa, Perfil and Atividade go out with no cut, so their
            ' lengths depend entirely on the caller.
            Texto = Texto & Inscricao & "|"
            Texto = Texto & Mid(LpNumero(CodMunicipio), 1, 7) & "|"
            Texto = Texto & Municipal & "|"
            Texto = Texto & Suframa & "|"
            Texto = Texto & Perfil & "|"
            Texto = Texto & Atividade & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0000 = Conta0000 + 1

            '*** SE TEMOS REGISTRO COM MOVIMENTO ***
            Texto = "|0001|"
            ' The 0001 line is built only after the 0000 line was written and counted. If this
            ' second write throws, Conta0000 has already gone up while Conta0001 has not.
            Texto = Texto & Movimento & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0001 = Conta0001 + 1

            ' Reached only when both lines were written without an exception.
            Return True

        Catch en As Exception
            ' Err.Number and Err.Description are filled from the caught exception, so the box
            ' reports the same failure as en. MsgBox is modal, so generation waits until the user
            ' closes it.
            MsgBox("Erro no sistema Função Registro 0000: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Every field of 0005 is written exactly as given, with no truncation or digit handling. With
    ''' Fantasia "Loja" and the rest left empty, the line is |0005|Loja||||||||| with eight empty
    ''' fields.
    ''' </summary>
    Public Function Registro_0005(Optional ByVal Fantasia As String = "", Optional ByVal Cep As String = "", Optional ByVal Endereco As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", Optional ByVal Fone As String = "", Optional ByVal Fax As String = "", Optional ByVal Email As String = "") As Boolean Implements SPED_FI.Registro_0005

        Try
            Texto = "|0005|"
            Texto = Texto & Fantasia & "|"
            Texto = Texto & Cep & "|"
            Texto = Texto & Endereco & "|"
            Texto = Texto & Numero & "|"
            Texto = Texto & Complemento & "|"
            Texto = Texto & Bairro & "|"
            Texto = Texto & Fone & "|"
            Texto = Texto & Fax & "|"
            Texto = Texto & Email & "|"
            ' The increment comes after the write inside the Try, so Conta0005 counts only lines
            ' whose write did not throw.
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0005 = Conta0005 + 1

        Catch en As Exception
            MsgBox("Erro no sistema Função Registro 0005: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Produces a two-field line; Uf "SP" and Inscricao "123" give |0015|SP|123|.
    ''' </summary>
    Public Function Registro_0015(Optional ByVal Uf As String = "", Optional ByVal Inscricao As String = "") As Boolean Implements SPED_FI.Registro_0015

        Try
            Texto = "|0015|"
            Texto = Texto & Uf & "|"
            Texto = Texto & Inscricao & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0015 = Conta0015 + 1

        Catch en As Exception
            MsgBox("Erro no sistema Função Registro 0015: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' The three checks below only warn. After each message box execution continues, so a missing
    ''' name, CPF or CRC still produces a 0100 line with that field empty and still adds one to
    ''' Conta0100.
    ''' </summary>
    Public Function Registro_0100(Optional ByVal Nome As String = "", Optional ByVal CPF As String = "", Optional ByVal CRC As String = "", Optional ByVal CNPJ As String = "", Optional ByVal CEP As String = "", Optional ByVal Endereco As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", Optional ByVal Fone As String = "", Optional ByVal Fax As String = "", Optional ByVal Email As String = "", Optional ByVal CodMunicipio As String = "") As Boolean Implements SPED_FI.Registro_0100

        Try
            '*** VERIFICAR NOME DO RESPONSAVEL ***
            If Nome = String.Empty Then
                '*** CAMPO OBRIGATORIO ***
                MsgBox("Erro CAMPO NOME DO CONTADOR...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", vbOKOnly + vbCritical, "TalroLio")
            End If
            '*** VERIFICAR CPF ***
            If CPF = String.Empty Then
                '*** CAMPO OBRIGATORIO ***
                MsgBox("Erro CAMPO CPF DO CONTADOR...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", vbOKOnly + vbCritical, "TalroLio")
            End If
            '*** VERIFICAR CRC ***
            If CRC = String.Empty Then
                '*** CAMPO OBRIGATORIO ***
                MsgBox("Erro CAMPO CRC DO CONTADOR...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", vbOKOnly + vbCritical, "TalroLio")
            End If

            '*** GRAVAR REGISTRO 0100 - CONTADOR ***
            Texto = "|0100|"
            ' Text fields are cut to fixed maximum lengths, while CPF, CNPJ, CEP and the
            ' municipality code pass through LpNumero with no cut at all.
            Texto = Texto & Mid(Nome, 1, 100) & "|"
            Texto = Texto & LpNumero(CPF) & "|"
            Texto = Texto & Mid(CRC, 1, 15) & "|"
            Texto = Texto & LpNumero(CNPJ) & "|"
            Texto = Texto & LpNumero(CEP) & "|"
            Texto = Texto & Mid(Endereco, 1, 60) & "|"
            Texto = Texto & Mid(Numero, 1, 10) & "|"
            Texto = Texto & Mid(Complemento, 1, 60) & "|"
            Texto = Texto & Mid(Bairro, 1, 60) & "|"
            ' Phone and fax keep only their first 10 characters; longer input loses its tail
            ' without any message.
            Texto = Texto & Mid(Fone, 1, 10) & "|"
            Texto = Texto & Mid(Fax, 1, 10) & "|"
            Texto = Texto & Mid(Email, 1, 255) & "|"
            Texto = Texto & LpNumero(CodMunicipio) & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0100 = Conta0100 + 1

        Catch en As Exception
            MsgBox("Erro no sistema Função Registro 0100: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    Public Function Registro_0150(Optional ByVal Codigo As String = "", Optional ByVal Nome As String = "", Optional ByVal CodPais As String = "", Optional ByVal CNPJ As String = "", Optional ByVal CPF As String = "", Optional ByVal IE As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Suframa As String = "", Optional ByVal Endereco As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "") As Boolean Implements SPED_FI.Registro_0150

        ' As in 0100, these warnings never stop the record from being written. The country
        ' check fires for an empty or non-numeric code.
        Try
            '*** VERIFICAR NOME DO RESPONSAVEL ***
            If Nome = String.Empty Then
                '*** CAMPO NOME DO PARTICIPANTE ***
                MsgBox("Erro CAMPO NOME DO PARTICIPANTE...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", vbOKOnly + vbCritical, "TalroLio")
            End If
            '*** VERIFICAR CPNJ/CPF ***
            If CPF = String.Empty And CNPJ = String.Empty Then
                '*** CAMPO OBRIGATORIO ***
                MsgBox("Erro CAMPO CNPJ / CPF DO PARTICIPANTE...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", vbOKOnly + vbCritical, "TalroLio")
            End If
            '*** VERIFICAR PAIS ***
            If CodPais = String.Empty Or IsNumeric(CodPais) = False Then
                '*** CAMPO OBRIGATORIO ***
                MsgBox("Erro CAMPO CÓDIGO DO PAÍS...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", vbOKOnly + vbCritical, "TalroLio")
            End If
            '*** VERIFICAR ENDERECO ***
            If Endereco = String.Empty Then
                '*** CAMPO OBRIGATORIO ***
                MsgBox("Erro CAMPO ENDEREÇO DO PARTICIPANTE...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", vbOKOnly + vbCritical, "TalroLio")
            End If
            '*** GRAVAR REGISTRO 0150 - PESSOA JURIDICA OU FISICA ***
            Texto = "|0150|"
            ' Codigo and Nome are cut to 60 and 100 characters. CodPais still goes through
            ' LpNumero even when the check above found it empty or non-numeric.
            Texto = Texto & Mid(Codigo, 1, 60) & "|"
            Texto = Texto & Mid(Nome, 1, 100) & "|"
            Texto = Texto & LpNumero(CodPais) & "|"
            ' CNPJ is written only when LpNumero gives exactly 14 characters. A 13- or
            ' 15-character result leaves the field empty, and so does an empty CNPJ.
            If Len(LpNumero(CNPJ)) = 14 Then
                '*** CNPJ ***
                Texto = Texto & LpNumero(CNPJ) & "|"
            Else
                '*** CONTROLE - PESSOA JURIDICA OU FÍSICA ***
                Texto = Texto & "|"
            End If
            ' The CPF test does not depend on the CNPJ one and accepts any result shorter than 14
            ' characters. An 11-character CPF is written, one of 14 or more characters is dropped,
            ' and a line can carry both a CNPJ and a CPF when both were passed.
            If Len(LpNumero(CPF)) < 14 Then
                '*** CPF ***
                Texto = Texto & LpNumero(CPF) & "|"
            Else
                '*** CONTROLE - PESSOA JURIDICA OU FÍSICA ***
                Texto = Texto & "|"
            End If
            ' IE is cut to 14 characters after LpNumero; Suframa and Numero below are cut to 9,
            ' and the address texts to 60.
            Texto = Texto & Mid(LpNumero(IE), 1, 14) & "|"
            Texto = Texto & LpNumero(CodMunicipio) & "|"
            Texto = Texto & Mid(Suframa, 1, 9) & "|"
            Texto = Texto & Mid(Endereco, 1, 60) & "|"
            Texto = Texto & Mid(Numero, 1, 9) & "|"
            Texto = Texto & Mid(Complemento, 1, 60) & "|"
            Texto = Texto & Mid(Bairro, 1, 60) & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0150 = Conta0150 + 1

        Catch en As Exception
            MsgBox("Erro no sistema Função Registro 0150: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' The date, field and content are written exactly as given. Unlike Registro_0000 there is no
    ''' CDate or Format here, so DtAlteracao must already be the text wanted in the file.
    ''' </summary>
    Public Function Registro_0175(Optional ByVal DtAlteracao As String = "", Optional ByVal Campo As String = "", Optional ByVal Conteudo As String = "") As Boolean Implements SPED_FI.Registro_0175

        Try

            '*** GRAVAR REGISTRO 0175 - ALTERACAO DA TABELA DE CADASTRO DE PARTICIPANTE
            Texto = "|0175|"
            Texto = Texto & DtAlteracao & "|"
            Texto = Texto & Campo & "|"
            Texto = Texto & Conteudo & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0175 = Conta0175 + 1

        Catch en As Exception
            MsgBox("Erro no sistema Função Registro 0175: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Unidade is cut to 6 characters, the same cut Registro_0200 applies to its Unidade, so a code
    ''' that fits here is written unchanged there.
    ''' </summary>
    Public Function Registro_0190(Optional ByVal Unidade As String = "", Optional ByVal Descricao As String = "") As Boolean Implements SPED_FI.Registro_0190

        Try
            '*** GRAVAR REGISTRO 0190 - TABELA DE UNIDADE DE MEDIDA ***
            Texto = "|0190|"
            Texto = Texto & Mid(Unidade, 1, 6) & "|"
            Texto = Texto & Mid(Descricao, 1, 255) & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0190 = Conta0190 + 1

        Catch en As Exception
            MsgBox("Erro no sistema Função Registro 0190: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    Public Function Registro_0200(Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "", Optional ByVal CodBarra As String = "", Optional ByVal CodAnterior As String = "", Optional ByVal Unidade As String = "", Optional ByVal TpItem As String = "00", Optional ByVal NCM As String = "", Optional ByVal ExTipi As String = "", Optional ByVal CodGenero As String = "", Optional ByVal CodServico As String = "", Optional ByVal AliquotaICMS As String = "") As Boolean Implements SPED_FI.Registro_0200

        Try
            '*** GRAVAR REGISTROD 0200 - TABELA IDENTIFICAO DO ITEM OU SERVICO ***
            Texto = "|0200|"
            ' Codigo and CodAnterior are cut to 60 characters, and Descricao and CodBarra to 255.
            Texto = Texto & Mid(Codigo, 1, 60) & "|"
            Texto = Texto & Mid(Descricao, 1, 255) & "|"
            Texto = Texto & Mid(CodBarra, 1, 255) & "|"
            Texto = Texto & Mid(CodAnterior, 1, 60) & "|"
            Texto = Texto & Mid(Unidade, 1, 6) & "|"
            ' TpItem defaults to "00" and keeps at most two characters after LpNumero.
            Texto = Texto & Mid(LpNumero(TpItem), 1, 2) & "|"
            Texto = Texto & Mid(NCM, 1, 8) & "|"
            Texto = Texto & Mid(ExTipi, 1, 3) & "|"
            ' CodGenero and CodServico go through LpNumero with no length cut.
            Texto = Texto & LpNumero(CodGenero) & "|"
            Texto = Texto & LpNumero(CodServico) & "|"
            ' The empty default writes an empty field. Otherwise the value is written with two
            ' decimals, for example 18 becomes 18.00. Both parsing and the decimal separator
            ' follow the current culture, so Brazilian settings give 18,00.
            If AliquotaICMS = String.Empty Then
                Texto = Texto & "|"
            Else
                ' A non-numeric AliquotaICMS makes CDbl throw, so no 0200 line is written and
                ' Conta0200 stays as it was.
                Texto = Texto & Format(CDbl(AliquotaICMS), "0.00") & "|"
            End If
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0200 = Conta0200 + 1

        Catch en As Exception
            MsgBox("Erro no sistema Função Registro 0200: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' All four fields pass through untouched, so DtInicio and DtFinal are neither checked nor
    ''' reformatted here as they are in Registro_0000.
    ''' </summary>
    Public Function Registro_0205(Optional ByVal Descricao As String = "", Optional ByVal DtInicio As String = "", Optional ByVal DtFinal As String = "", Optional ByVal CodAnterior As String = "") As Boolean Implements SPED_FI.Registro_0205

        Try
            '*** GRAVAR REGISTRO 0205 - TABELA ALTERACAO DO ITEM ***
            Texto = "|0205|"
            Texto = Texto & Descricao & "|"
            Texto = Texto & DtInicio & "|"
            Texto = Texto & DtFinal & "|"
            Texto = Texto & CodAnterior & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0205 = Conta0205 + 1

        Catch en As Exception
            MsgBox("Erro no sistema Função Registro 0205: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    Public Function Registro_0206(Optional ByVal CodCombustivel As String = "") As Boolean Implements SPED_FI.Registro_0206

        Try
            '*** GRAVAR REGISTRO 0206 - TABELA DE CODIFICACAO DE PRODUTO PARA COMBUSTIVEL ***
            Texto = "|0206|"
            ' Writes a one-field line; CodCombustivel "123" gives |0206|123|.
            Texto = Texto & CodCombustivel & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0206 = Conta0206 + 1

        Catch en As Exception
            MsgBox("Erro no sistema Função Registro 0206: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' Fator is written as text with no numeric parsing, so its decimal separator is whatever the
    ''' caller already formatted.
    ''' </summary>
    Public Function Registro_0220(Optional ByVal Unidade As String = "", Optional ByVal Fator As String = "") As Boolean Implements SPED_FI.Registro_0220

        Try
            '*** GRAVAR REGISTRO 0220 - TABELA DE FATOR DE CONVERSAO DE UNIDADE ***
            Texto = "|0220|"
            Texto = Texto & Unidade & "|"
            Texto = Texto & Fator & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0220 = Conta0220 + 1

        Catch en As Exception
            MsgBox("Erro no sistema Função Registro 0220: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

    ''' <summary>
    ''' All six fields pass through without truncation. With every argument at its empty default,
    ''' the line is |0300||||||| with six empty fields.
    ''' </summary>
    Public Function Registro_0300(Optional ByVal CodAtivo As String = "", Optional ByVal Identificacao As String = "", Optional ByVal Descricao As String = "", Optional ByVal CodCadastro As String = "", Optional ByVal CodConta As String = "", Optional ByVal NumParcela As String = "") As Boolean Implements SPED_FI.Registro_0300

        Try
            '*** GRAVAR REGISTRO 0300 - TABELA DE CADASTRO DE BEM OU COMPONENTE DO ATIVO IMOBILIZADO ***
            Texto = "|0300|"
            Texto = Texto & CodAtivo & "|"
            Texto = Texto & Identificacao & "|"
            Texto = Texto & Descricao & "|"
            Texto = Texto & CodCadastro & "|"
            Texto = Texto & CodConta & "|"
            Texto = Texto & NumParcela & "|"
            GravaArquivo(Arquivo, Texto)

            '*** SOMAR O REGISTRO ***
            Conta0300 = Conta0300 + 1

        Catch en As Exception
            ' An exception anywhere in the Try skips the increment, so Conta0300 counts only lines
            ' that reached the end of the block.
            MsgBox("Erro no sistema Função Registro 0300: " & Err.Number & " - " & Err.Description, VB.MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

End Class
