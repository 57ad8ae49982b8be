Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Text
Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao
    Implements TalroLioECF
    ''' <summary>
    ''' Dispatches on an exact, case-sensitive match of Me.Impressora. Only the DARUMA branch
    ''' returns a value explicitly; every other branch, and any unmatched printer name, reaches End
    ''' Function and yields the Boolean default False whatever the driver reports.
    ''' </summary>
    Public Function Cadastrar_Gerencial(Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "") As Boolean Implements TalroLioECF.Cadastrar_Gerencial
        Dim Linha As String
        Dim inf As String

        If Me.Impressora = "DARUMA32" Then

            MdlDarumaFR.iRetorno = MdlDaruma.Daruma_FIMFD_ProgramaRelatoriosGerenciais(Descricao)
            If MdlDarumaFR.iRetorno <> 1 Then
                Me.RetornoErro()
            End If

        ElseIf Me.Impressora = "DARUMA" Then

            Dim Campo As String
            Campo = "RG"

            Dim pt As String
            pt = "|"

            ' The DARUMA driver receives the field name "RG" and the "|" separator along with the
            ' description. On a driver failure the method's result becomes whatever RetornoErro
            ' returns.
            MdlDarumaFR.iRetorno = MdlDarumaFR.confCadastrar_ECF_Daruma(Campo, Descricao, pt)
            If MdlDarumaFR.iRetorno = 1 Then
                Return True
            Else
                If Me.RetornoErro Then
                    Return True
                Else
                    Return False
                End If
            End If

        ElseIf Me.Impressora = "BEMATECH" Then

            MdlDarumaFR.iRetorno = MdlBematech.Bematech_FI_NomeiaRelatorioGerencialMFD(Codigo, Descricao)
            If MdlDarumaFR.iRetorno <> 1 Then
                Me.RetornoErro()
            End If

        ElseIf Me.Impressora = "EPSON" Then

            MdlDarumaFR.iRetorno = MdlEpson.EPSON_Config_Relatorio_Gerencial(Descricao)
            ' Unlike the other drivers, which report success as 1, the EPSON call reports success
            ' as 0.
            If MdlDarumaFR.iRetorno <> 0 Then
                Me.RetornoErro()
            End If

        ElseIf Me.Impressora = "DATAREGIS" Then
            If MdlDarumaFR.iRetorno <> 0 Then
                Me.RetornoErro()
            End If

        ElseIf Me.Impressora = "SWEDA" Then

            MdlDarumaFR.iRetorno = MdlSweda.ECF_NomeiaRelatorioGerencialMFD(Codigo, Descricao)
            If MdlDarumaFR.iRetorno <> 1 Then
                Me.RetornoErro()
            End If

        ElseIf Me.Impressora = "ELGIN" Then

            MdlDarumaFR.iRetorno = MdlElgin.Elgin_NomeiaRelatorioGerencialMFD(Codigo, Descricao)
            If MdlDarumaFR.iRetorno <> 1 Then
                Me.RetornoErro()
            End If

        End If

    End Function
    ''' <summary>
    ''' Prints the identification report and returns Fechar_Gerencial's result. Telefone and Contato
    ''' are printed as given; Arquivos, MD5DemaisArquivos and NumerosFabricacao are not read here.
    ''' </summary>
    Public Function IdentificacaoPAF(ByVal Telefone As String, ByVal Contato As String, ByVal Arquivos As String, ByVal MD5DemaisArquivos As String, ByVal NumerosFabricacao As String) As Boolean Implements TalroLioECF.IdentificacaoPAF
        Dim RD As StreamReader
        Dim Linha As String
        Dim inf As String
        Dim Laudo As String = ""
        Dim MD5 As String = ""
        Dim InfSerie As String
        Dim InfEmpresa As String
        Dim InfCod As String
        Dim InfNomeP As String
        Dim Rede As String
        Dim InfVersao As String
        Dim Endereco As String = ""
        Dim inf2 As String
        Dim MD5Arquivo As String
        Dim Serie As String = ""
        Dim CNPJ As String = ""
        Dim NomeP As String = ""
        Dim Empresa As String = ""
        Dim cod As String = ""
        Dim Versao As String = ""
        Dim Executavel As String
        Dim inf3 As String = ""
        Dim ECF As String
        Dim HDD As String

        ' The file name is appended directly to the folder returned by Registro, with no separator
        ' added. If the XML is absent, every field keeps its "" initial value and the report
        ' prints blank entries.
        If File.Exists(Me.Registro("Local", "", "PAF", False) & "WinPAF.XML") = True Then
            Dim Doc As System.Xml.XmlDocument
            Doc = New System.Xml.XmlDocument
            Doc.Load(Me.Registro("Local", "", "PAF", False) & "WinPAF.Xml")
            ' Fields are taken by child position under the root ECF node, so the element order in
            ' the XML decides the mapping: 0 serie, 2 MD5, 3 CNPJ, 6 company, 7 program name, 8
            ' version, 9 laudo, 10 address, 11 text-file MD5.
            Serie = Me.Cripto(Doc.SelectSingleNode("ECF").ChildNodes.Item(0).InnerText, False)
            CNPJ = Me.Cripto(Doc.SelectSingleNode("ECF").ChildNodes.Item(3).InnerText, False)
            Empresa = Me.Cripto(Doc.SelectSingleNode("ECF").ChildNodes.Item(6).InnerText, False)
            NomeP = Me.Cripto(Doc.SelectSingleNode("ECF").ChildNodes.Item(7).InnerText, False)
            MD5 = Me.Cripto(Doc.SelectSingleNode("ECF").ChildNodes.Item(2).InnerText, False)
            Versao = Me.Cripto(Doc.SelectSingleNode("ECF").ChildNodes.Item(8).InnerText, False)
            Laudo = Me.Cripto(Doc.SelectSingleNode("ECF").ChildNodes.Item(9).InnerText, False)
            Endereco = Me.Cripto(Doc.SelectSingleNode("ECF").ChildNodes.Item(10).InnerText, False)
            inf3 = Me.Cripto(Doc.SelectSingleNode("ECF").ChildNodes.Item(11).InnerText, False)

            Doc = Nothing
        End If

        ' Opens the management report; every Texto_Gerencial call below depends on it being open.
        Me.Enviar_Gerencial()
        Me.Texto_Gerencial("C3-IDENTIFICACAO DO PAF-ECF" & vbNewLine)
        Me.Texto_Gerencial("N. DO LAUDO: " & Laudo)
        Me.Texto_Gerencial("EMPRESA DESENVOLVEDORA " & vbNewLine)
        Me.Texto_Gerencial("CNPJ        : " & CNPJ)
        Me.Texto_Gerencial("RAZAO SOCIAL: " & Empresa)
        Me.Texto_Gerencial("ENDERECO    : " & Endereco)
        Me.Texto_Gerencial("TELEFONE    : " & Telefone)
        Me.Texto_Gerencial("CONTATO     : " & Contato)
        Me.Texto_Gerencial("DADOS DO APLICATIVO " & vbNewLine)
        Me.Texto_Gerencial("NOME        : " & NomeP)
        Me.Texto_Gerencial("VERSAO      : " & Versao)
        Me.Texto_Gerencial("EXECUTAVEL  : CUPOM.EXE")
        Me.Texto_Gerencial("MD5         : " & MD5)
        Me.Texto_Gerencial("C4-MD5 EXECUTAVEIS" & vbNewLine)
        RD = Nothing
        inf2 = ""
        inf = ""
        ' The Cupom.EXE heading and its MD5 from the XML are printed here only when Identifica.TXT
        ' exists.
        If File.Exists(Me.Registro("Local", "", "PAF", False) & "Identifica.TXT") = True Then
            RD = New StreamReader(Me.Registro("Local", "", "PAF", False) & "Identifica.TXT", System.Text.Encoding.UTF7)
            Me.Texto_Gerencial("Cupom.EXE")
            Me.Texto_Gerencial("MD5 " & MD5)
            ' Only lines beginning "N3" are printed. Characters 3 to 50 hold the file name and
            ' characters 53 to 84 the hash. For example, "N3" plus a 48-character padded name, two
            ' more characters and a 32-character hash prints the trimmed name, then "MD5 "
            ' followed by the hash.
            While RD.Peek > 0
                inf2 = RD.ReadLine
                If Mid(inf2, 1, 2) = "N3" Then
                    Me.Texto_Gerencial(Trim(Mid(inf2, 3, 48)))
                    Me.Texto_Gerencial(Trim("MD5 " & Mid(inf2, 53, 32)))
                End If
            End While
            RD.Close()
        End If

        Me.Texto_Gerencial("C5-MD5 ARQUIVO TEXTO")
        Me.Texto_Gerencial("ARQUIVO : Identifica.TXT")
        ' inf3 comes from XML child 11 and is printed as the MD5 of Identifica.TXT; nothing here
        ' hashes the file itself.
        Me.Texto_Gerencial("MD5     : " & inf3)
        Me.Texto_Gerencial("C6-VERSAO ER-PAF-ECF")
        Me.Texto_Gerencial("VERSAO: 0107")
        Me.Texto_Gerencial("D1-ECF HABILITADO")
        Me.Texto_Gerencial("SERIE: " & Serie)

        Return Me.Fechar_Gerencial()

    End Function
End Class
