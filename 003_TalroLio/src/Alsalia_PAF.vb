Imports System.IO
Imports System.Xml

''' <summary>
''' Writes each record of the fiscal files as one fixed-width line to ArquivoPAF. A file is opened
''' by a method that first deletes any file already there (Arquivo_R01, Abrir_ArquivoProduto,
''' Abrir_ArquivoEstoque, Enviar_PAFDesenvolve), and the other record methods then add lines to it.
''' ClassInterfaceType.None means COM reaches this class only through TalroLioPAF, so RegistroMD5
''' and Arquivo_WinPAF, which implement no interface member, are not exposed through it.
''' </summary>
<Runtime.InteropServices.ClassInterface(Runtime.InteropServices.ClassInterfaceType.None)> _
Public Class Alsalia_PAF
    Inherits Alsalia_Funcao
    Implements TalroLioPAF

#Region "Variaveis"
    ''' <summary>
    ''' Holds the line being built. Every record method replaces it, so after a call it holds the
    ''' last line written.
    ''' </summary>
    Public VarTextoPAF As String ' Tabela ASCII
    Public VarArquivoPAF As String ' Caminho Absoluto do Arquivo TXT
    ''' <summary>
    ''' Last return code of a native call. Gerar_MD5, Assinatura and Gerar_Chave share it, so it
    ''' reflects only the most recent of them.
    ''' </summary>
    Public Retorno As Integer ' Retorno de Funções Externar
    Public VarRegistroEAD As String ' Atribui Conteudo da Função Externa RegistroEAD
    Public VarChavePrivada As String
    Public VarChavePublica As String
    ''' <summary>
    ''' Created and closed only inside Arquivo_WinPAF.
    ''' </summary>
    Public TextoXML As Xml.XmlWriter = Nothing
#End Region

#Region "Propriedades"
    Public Property TextoPAF() As String Implements TalroLioPAF.TextoPAF
        Set(ByVal Value As String)
            VarTextoPAF = Value
        End Set
        Get
            Return VarTextoPAF
        End Get
    End Property

    Public Property RegistroEAD() As String Implements TalroLioPAF.RegistroEAD
        Set(ByVal Value As String)
            VarRegistroEAD = Value
        End Set
        Get
            Return VarRegistroEAD
        End Get
    End Property

    ''' <summary>
    ''' Shadows hides the base member of the same name. Code typed as Alsalia_Funcao reaches the base
    ''' member, not this property.
    ''' </summary>
    Public Shadows Property RegistroMD5() As String
        Set(ByVal Value As String)
            VarRegistroMD5 = Value
        End Set
        Get
            Return VarRegistroMD5
        End Get
    End Property

    Public Property ChavePrivada() As String Implements TalroLioPAF.ChavePrivada
        Set(ByVal Value As String)
            VarChavePrivada = Value
        End Set
        Get
            Return VarChavePrivada
        End Get
    End Property

    Public Property ChavePublica() As String Implements TalroLioPAF.ChavePublica
        Set(ByVal Value As String)
            VarChavePublica = Value
        End Set
        Get
            Return VarChavePublica
        End Get
    End Property
#End Region

#Region "Funções"
    ''' <summary>
    ''' Returns the 32-character MD5 from md5FromFile, or an empty string when the call returns
    ''' anything but 1 or throws. RegistroMD5 is passed in as a 32-character buffer.
    ''' </summary>
    Public Function Gerar_MD5(ByVal Arquivo As String) As String Implements TalroLioPAF.Gerar_MD5
        Try
            Gerar_MD5 = String.Empty
            RegistroMD5 = Space(32)
            Retorno = MdlBematech.md5FromFile(Arquivo, RegistroMD5)
            If Retorno = 1 Then
                Gerar_MD5 = RegistroMD5
            End If
        Catch ex As Exception
            Gerar_MD5 = String.Empty
            MsgBox("Erro no sistema Função Gerar MD5: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 on success and 0 on failure. With either key empty, a message is shown and Exit
    ''' Function leaves before the result is set, so it returns 0. Any native return value other
    ''' than 0 counts as success. RegistroEAD is passed in as a 256-character buffer.
    ''' </summary>
    Public Function Assinatura(ByVal Arquivo As String) As Integer Implements TalroLioPAF.Assinatura
        Try
            If ChavePublica = "" Then
                MsgBox("A Chave Publica não pode estar em branco.", MsgBoxStyle.Critical, "TalroLio")
                Exit Function
            End If

            If ChavePrivada = "" Then
                MsgBox("A Chave Privada não pode estar em branco.", MsgBoxStyle.Critical, "TalroLio")
                Exit Function
            End If

            Assinatura = 1
            RegistroEAD = Space(256)
            Retorno = MdlBematech.generateEAD(Arquivo, ChavePublica, ChavePrivada, RegistroEAD, "1")
            If Retorno = 0 Then
                MsgBox("Erro de execução na geração da assinatura do arquivo!", MsgBoxStyle.Critical, "TalroLio")
                Assinatura = 0
            End If
        Catch ex As Exception
            Assinatura = 0
            MsgBox("Erro no sistema Função Assinatura PAF: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Both keys are replaced by 256-character buffers before genkkey is called, so any key held
    ''' before this call is lost.
    ''' </summary>
    Public Function Gerar_Chave() As Boolean Implements TalroLioPAF.Gerar_Chave
        Try
            ChavePublica = Space(256)
            ChavePrivada = Space(256)
            Retorno = MdlBematech.genkkey(ChavePublica, ChavePrivada)
            Gerar_Chave = (Retorno = 1)
        Catch ex As Exception
            MsgBox("Erro no sistema Função Gerar Chave Publica e Privada: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Arquivo_R01(Optional ByVal NumFabricacao As String = "", Optional ByVal MFAdicional As String = "", Optional ByVal TpECF As String = "", _
    Optional ByVal MarcaECF As String = "", Optional ByVal ModeloECF As String = "", _
    Optional ByVal VersaoSB As String = "", Optional ByVal DtInstalacaoSB As String = "", _
    Optional ByVal HrInstalacaoSB As String = "", Optional ByVal NumSequencial As String = "", _
    Optional ByVal CNPJ As String = "", Optional ByVal Inscricao As String = "", Optional ByVal DtInicio As String = "", _
    Optional ByVal DtFim As String = "", Optional ByVal Versao_ERPAF As String = "") As Boolean Implements TalroLioPAF.Arquivo_R01
        ' Errors never reach the caller. Here and in every other method of this class they are
        ' shown in a message box and are not rethrown.
        Try
            Dim Ecf_Contador As String = "", Ecf_VendaBruta As String = "", Ecf_GrandeTotal As String = "", Ecf_Cancelamento As String = "", Ecf_Desconto As String = "", Ecf_Acrescimo As String = "", Ecf_MD5 As String = "" ' Declara variaveis que recebe dados do arquivo WinPaf.XML
            Dim Doc As XmlDocument

            ' R01 is the first line of the file, so any file left at ArquivoPAF is removed here.
            ' The R02 to R07 methods never delete it and must be called after this one against the
            ' same ArquivoPAF.
            If File.Exists(ArquivoPAF) Then ' Verifica se o Arquivo ja foi criado caso exista deleta o arquivo anterior
                File.Delete(ArquivoPAF) ' Apaga o Arquivo PAF
            End If

            TextoPAF = "R01" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(NumFabricacao, 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & Direita(MFAdicional, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaços de dados 
            TextoPAF = TextoPAF & Direita(TpECF, 7) ' Preenche com espaço vazio a esquerda até completar 7 espaços de dados
            TextoPAF = TextoPAF & Direita(MarcaECF, 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & Direita(Mid(ModeloECF, 1, 20), 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & Direita(VersaoSB, 10) ' Preenche com espaço vazio a esquerda até completar 10 espaços de dados
            ' CDate parses with the current culture and throws on an empty string. Every parameter
            ' is optional, but an empty DtInstalacaoSB, DtInicio or DtFim sends the method to the
            ' Catch and no line is written.
            TextoPAF = TextoPAF & Direita(LpNumero(Format(CDate(DtInstalacaoSB), "yyyyMMdd")), 8) ' Remove o Caractere "/" e preenche com espaço vazio a esquerda até completar 8 espaços de dados
            TextoPAF = TextoPAF & Direita(LpNumero(HrInstalacaoSB), 6) ' Remove o Caractere ":" e preenche com espaço vazio a esquerda até completar 6 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(NumSequencial), 3)  ' Preenche com zero até completar 3 espaços de dados

            ' When WinPAF.XML is absent the seven Ecf_ values stay empty strings and are padded
            ' like any other empty field, so the line is still written. The folder from Registro
            ' is joined directly to the file name and must already end in a path separator.
            If File.Exists(Registro("Local", "", "PAF") & "WinPAF.XML") Then ' Verifica se o arquivo existe
                Doc = New XmlDocument
                Doc.Load(Registro("Local", "", "PAF") & "WinPAF.Xml") ' Carrega no Doc o ObjetoDataSet Local ECF do WinPAF
                ' The ECF children are read by position, not by element name, so each index
                ' depends on the order of the WriteElementString calls in Arquivo_WinPAF.
                ' Inserting, removing or reordering an element there shifts every value read here.
                ' Values are stored encrypted, and Cripto with False reads back what Cripto with
                ' True wrote.
                Ecf_Contador = Cripto(Doc.SelectSingleNode("ECF").ChildNodes(3).InnerText, False) ' Recupera do arquvio WinPAF o ECF_Contador
                Ecf_VendaBruta = Cripto(Doc.SelectSingleNode("ECF").ChildNodes(4).InnerText, False) ' Recupera do arquvio WinPAF o ECF_VendaBruta
                Ecf_GrandeTotal = Cripto(Doc.SelectSingleNode("ECF").ChildNodes(5).InnerText, False) ' Recupera do arquvio WinPAF o ECF_GrandeTotal 
                Ecf_Cancelamento = Cripto(Doc.SelectSingleNode("ECF").ChildNodes(6).InnerText, False) ' Recupera do arquvio WinPAF o ECF_Cancelamento
                Ecf_Desconto = Cripto(Doc.SelectSingleNode("ECF").ChildNodes(7).InnerText, False) ' Recupera do arquvio WinPAF o ECF_Desconto
                Ecf_Acrescimo = Cripto(Doc.SelectSingleNode("ECF").ChildNodes(8).InnerText, False) ' Recupera do arquvio WinPAF o ECF_Acrescimo
                Ecf_MD5 = Cripto(Doc.SelectSingleNode("ECF").ChildNodes(2).InnerText, False) ' Recupera do arquvio WinPAF o ECF_MD5
                Doc = Nothing
            End If

            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(CNPJ), 14) ' Remove o Caractere "." e Remove o Caractere "/" e Remove o Caractere "-" e Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(Inscricao), 14) ' Remove o Caractere "." e Remove o Caractere "/" e Remove o Caractere "-" e Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(Ecf_Contador), 14) ' Remove o Caractere "." e Remove o Caractere "/" e Remove o Caractere "-" e Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(Ecf_VendaBruta), 14) ' Remove o Caractere "." e Remove o Caractere "/" e Remove o Caractere "-" e Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(Ecf_GrandeTotal), 14) ' Remove o Caractere "." e Remove o Caractere "/" e Remove o Caractere "-" e Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(Ecf_Cancelamento, 40) ' Preenche com espaço vazio a esquerda até completar 40 espaços de dados
            TextoPAF = TextoPAF & Direita(Ecf_Desconto, 40) ' Preenche com espaço vazio a esquerda até completar 40 espaços de dados
            TextoPAF = TextoPAF & Direita(Ecf_Acrescimo, 10) ' Preenche com espaço vazio a esquerda até completar 10 espaços de dados
            TextoPAF = TextoPAF & Direita(Ecf_MD5, 32) ' Preencher com espaço vazio a esquerda até completar 32 espaços de dados
            TextoPAF = TextoPAF & SoNumero(Direita(Format(CDate(DtInicio), "yyyyMMdd"), 8)) ' Remove o Caractere "/" e preenche com espaço vazio a esquerda até completar 8 espaços de dados
            TextoPAF = TextoPAF & SoNumero(Direita(Format(CDate(DtFim), "yyyyMMdd"), 8)) ' Remove o Caractere "/" e preenche com espaço vazio a esquerda até completar 8 espaços de dados
            TextoPAF = TextoPAF & Direita(Versao_ERPAF, 4) ' Preenche com espaço vazio a esquerda até completar 4 espaços de dados
            GravaArquivo(ArquivoPAF, TextoPAF)
            
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro R01: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Adds one R02 line to ArquivoPAF. It deletes nothing, so call it after Arquivo_R01.
    ''' </summary>
    Public Function Arquivo_R02(Optional ByVal NumFabricacao As String = "", Optional ByVal MFAdicional As String = "", Optional ByVal ModeloECF As String = "", _
    Optional ByVal NumUsuario As String = "", Optional ByVal CRZ As String = "", Optional ByVal COO As String = "", Optional ByVal CRO As String = "", _
    Optional ByVal DtMovimento As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal HrEmissao As String = "", Optional ByVal VendaBruta As String = "", _
    Optional ByVal Incidencia_ISSQN As String = "") As Boolean Implements TalroLioPAF.Arquivo_R02
        Try
            TextoPAF = "R02" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(NumFabricacao, 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & Direita(MFAdicional, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaços de dados 
            TextoPAF = TextoPAF & Direita(Mid(ModeloECF, 1, 20), 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(NumUsuario), 2) ' Preenche com Zero a esquerda até completar 2 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(CRZ), 6) ' Preenche com Zero a esquerda até completar 6 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(COO), 6) 'Preenche com Zero a esquerda até completar 6 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(CRO), 6) ' Preenche com Zero a esquerda até completar 6 espaços de dados
            TextoPAF = TextoPAF & SoNumero(Direita(Format(CDate(DtMovimento), "yyyyMMdd"), 8)) ' Remove o Caractere "/" e preenche com espaço vazio a esquerda até completar 8 espaços de dados
            TextoPAF = TextoPAF & SoNumero(Direita(Format(CDate(DtEmissao), "yyyyMMdd"), 8)) ' Remove o Caractere "/" e preenche com espaço vazio a esquerda até completar 8 espaços de dados
            ' HrEmissao is written as given, without LpNumero or CDate, so the caller must pass it
            ' without separators.
            TextoPAF = TextoPAF & Direita(HrEmissao, 6) ' Preenche com espaço vazio a esquerda até completar 6 espaços de dados
            ' CDbl runs before formatting, so an empty or non-numeric amount throws and the line
            ' is not written. The same holds for every amount passed to CDbl in the R03 to R07, P2
            ' and E2 methods, even though each defaults to an empty string.
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(VendaBruta), 1)), 14) ' Remove o caracter "." e Preenche com Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(Incidencia_ISSQN, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaços de dados 
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro R02: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Arquivo_R03(Optional ByVal NumFabricacao As String = "", Optional ByVal MFAdicional As String = "", Optional ByVal ModeloECF As String = "", _
    Optional ByVal NumUsuario As String = "", Optional ByVal CRZ As String = "", Optional ByVal CodigoAliquota As String = "", _
    Optional ByVal ValorTributo As String = "") As Boolean Implements TalroLioPAF.Arquivo_R03
        Try
            TextoPAF = "R03" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(NumFabricacao, 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & Direita(MFAdicional, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaços de dados 
            TextoPAF = TextoPAF & Direita(Mid(ModeloECF, 1, 20), 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(NumUsuario), 2) ' Preenche com Zero a esquerda até completar 2 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(CRZ), 6) ' Preenche com Zero a esquerda até completar 6 espaços de dados
            TextoPAF = TextoPAF & Direita(CodigoAliquota, 7) ' Preenche espaço vazio a esquerda até completar 7 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(ValorTributo), 1)), 13) ' Remove o Caractere "." e Preenche Zero a esquerda até completar 13 espaços de dados
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro R03: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Arquivo_R04(Optional ByVal NumFabricacao As String = "", Optional ByVal MFAdicional As String = "", Optional ByVal ModeloECF As String = "", _
    Optional ByVal NumUsuario As String = "", Optional ByVal CCF_CVC_CBP As String = "", Optional ByVal COO As String = "", Optional ByVal DtInicioEmissao As String = "", _
    Optional ByVal SubTotal As String = "", Optional ByVal Desconto_SubTotal As String = "", Optional ByVal Indicador_TPDesconto As String = "V", _
    Optional ByVal Acrescimo_SubTotal As String = "", Optional ByVal Indicador_TPAcrescimo As String = "V", Optional ByVal Total_Liquido As String = "", Optional ByVal Indicador_Cancelamento As String = "", _
    Optional ByVal Cancelamento_Acrescimo_SubTotal As String = "", Optional ByVal Ordem_Aplicacao As String = "", Optional ByVal Nome_Cliente As String = "", Optional ByVal CPF_CNPJ_Cliente As String = "") As Boolean Implements TalroLioPAF.Arquivo_R04
        ' Indicador_TPDesconto and Indicador_TPAcrescimo default to V. Every amount parameter
        ' still needs a numeric value because CDbl rejects the empty default.
        Try
            TextoPAF = "R04" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(NumFabricacao, 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & Direita(MFAdicional, 1) 'Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            TextoPAF = TextoPAF & Direita(Mid(ModeloECF, 1, 20), 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(NumUsuario), 2) ' Preenche com Zero a esquerda até completar 2 espaços de dados 
            ' CCF_CVC_CBP does not go through LpNumero, unlike COO, so it must already hold digits
            ' only.
            TextoPAF = TextoPAF & ZeroEsquerda(CCF_CVC_CBP, 6) ' Preenche com Zero a esquerda até completar 6 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(COO), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados 
            TextoPAF = TextoPAF & SoNumero(Direita(Format(CDate(DtInicioEmissao), "yyyyMMdd"), 8)) ' Remove o Caractere "/" e preenche com espaço vazio a esquerda até completar 8 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(SubTotal), 1)), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Desconto_SubTotal), 1)), 13) ' Preenche Zero a esquerda até completar 13 espaços de dados 
            TextoPAF = TextoPAF & Direita(Indicador_TPDesconto, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Acrescimo_SubTotal), 1)), 13) 'Preenche Zero a esquerda até completar 13 espaços de dados
            TextoPAF = TextoPAF & Direita(Indicador_TPAcrescimo, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Total_Liquido), 1)), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados 
            TextoPAF = TextoPAF & Direita(Indicador_Cancelamento, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados   
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Cancelamento_Acrescimo_SubTotal), 1)), 13) ' Preenche Zero a esquerda até completar 13 espaços de dados   
            TextoPAF = TextoPAF & Direita(Ordem_Aplicacao, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            ' Names longer than 40 characters are cut by Mid before padding.
            TextoPAF = TextoPAF & Direita(Mid(Nome_Cliente, 1, 40), 40) ' Preenche com espaço vazio a esquerda até completar 40 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(CPF_CNPJ_Cliente), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados 
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro R04: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Arquivo_R05(Optional ByVal NumFabricacao As String = "", Optional ByVal MFAdicional As String = "", Optional ByVal ModeloECF As String = "", _
    Optional ByVal NumUsuario As String = "", Optional ByVal COO As String = "", Optional ByVal CCF_CVC_CBP As String = "", Optional ByVal NumItem As String = "", _
    Optional ByVal CodProduto As String = "", Optional ByVal Descricao As String = "", Optional ByVal Quantidade As String = "", Optional ByVal Unidade As String = "", _
    Optional ByVal Valor_Unitario As String = "", Optional ByVal Desconto_Item As String = "", Optional ByVal Acrescimo_Item As String = "", Optional ByVal Valor_Liquido As String = "", _
    Optional ByVal Total_Parcial As String = "", Optional ByVal Indicador_Cancelamento As String = "N", Optional ByVal Qde_Cancelada As String = "", _
    Optional ByVal Valor_Cancelado As String = "", Optional ByVal Valor_Cancelamento_Acrescimo As String = "", Optional ByVal Indicador_Trucamento As String = "A", _
    Optional ByVal Indicador_Producao As String = "P", Optional ByVal DecQde As String = "", Optional ByVal DecValor As String = "2") As Boolean Implements TalroLioPAF.Arquivo_R05
        ' Quantidade and Qde_Cancelada go through FormataQde, the amounts through FormataValor.
        ' All of them pass through CDbl first, so their empty defaults make the line fail.
        Try
            TextoPAF = "R05" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(NumFabricacao, 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & Direita(MFAdicional, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados
            TextoPAF = TextoPAF & Direita(Mid(ModeloECF, 1, 20), 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(NumUsuario), 2) ' Preenche com Zero a esquerda até completar 2 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(COO), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(CCF_CVC_CBP), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(NumItem), 3) ' Preenche Zero a esquerda até completar 3 espaços de dados
            ' CodProduto does not go through LpNumero, so it is padded exactly as passed.
            TextoPAF = TextoPAF & ZeroEsquerda(CodProduto, 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(Descricao, 100) ' Preenche com espaço vazio a esquerda até completar 100 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataQde(CDbl(Quantidade), 1)), 8) ' Preenche Zero a esquerda até completar 8 espaços de dados 
            TextoPAF = TextoPAF & Direita(Unidade, 3) ' Preenche com espaço vazio a esquerda até completar 3 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Valor_Unitario), 1)), 8) ' Preenche Zero a esquerda até completar 8 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Desconto_Item), 1)), 8) ' Preenche Zero a esquerda até completar 8 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Acrescimo_Item), 1)), 8) ' Preenche Zero a esquerda até completar 8 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Valor_Liquido), 1)), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados 
            ' Mid cuts Total_Parcial to seven characters before padding, and the next line cuts
            ' the indicator to one.
            TextoPAF = TextoPAF & Direita(Mid(Total_Parcial, 1, 7), 7) ' Preenche com espaço vazio a esquerda até completar 7 espaços de dados 
            TextoPAF = TextoPAF & Direita(Mid(Indicador_Cancelamento, 1, 1), 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataQde(CDbl(Qde_Cancelada), 1)), 7) ' Preenche Zero a esquerda até completar 7 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Valor_Cancelado), 1)), 13) ' Preenche Zero a esquerda até completar 13 espaços de dados   
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Valor_Cancelamento_Acrescimo), 1)), 13) ' Preenche Zero a esquerda até completar 13 espaços de dados   
            TextoPAF = TextoPAF & Direita(Indicador_Trucamento, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            TextoPAF = TextoPAF & Direita(Indicador_Producao, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            TextoPAF = TextoPAF & Direita(DecQde, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            TextoPAF = TextoPAF & Direita(DecValor, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro R05: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Arquivo_R06(Optional ByVal NumFabricacao As String = "", Optional ByVal MFAdicional As String = "", Optional ByVal ModeloECF As String = "", _
    Optional ByVal NumUsuario As String = "", Optional ByVal COO As String = "", Optional ByVal GNF As String = "", Optional ByVal GRG As String = "", Optional ByVal CDC As String = "", _
    Optional ByVal Denominacao As String = "", Optional ByVal DtFimEmissao As String = "", Optional ByVal HrFimEmissao As String = "") As Boolean Implements TalroLioPAF.Arquivo_R06
        Try
            TextoPAF = "R06" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(NumFabricacao, 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & Direita(MFAdicional, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            TextoPAF = TextoPAF & Direita(Mid(ModeloECF, 1, 20), 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            ' NumUsuario is padded with Direita here and in R07, not with ZeroEsquerda as in R02
            ' to R05, so pass the two digits ready.
            TextoPAF = TextoPAF & Direita(NumUsuario, 2) ' Preenche com espaço vazio a esquerda até completar 2 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(COO), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(GNF), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(GRG), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados 
            ' CDC is cut to its first four characters before non-digits are removed, so the digits
            ' must come at the start.
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(Mid(CDC, 1, 4)), 4) ' Preenche Zero a esquerda até completar 4 espaços de dados 
            TextoPAF = TextoPAF & Direita(Denominacao, 2) ' Preenche com espaço vazio a esquerda até completar 2 espaços de dados 
            TextoPAF = TextoPAF & SoNumero(Direita(Format(CDate(DtFimEmissao), "yyyyMMdd"), 8)) ' Preenche Zero a esquerda até completar 8 espaços de dados      
            ' Unlike HrEmissao in R02, HrFimEmissao is parsed by CDate and reformatted as HHmmss,
            ' so it may be given with colons.
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(Format(CDate(HrFimEmissao), "HHmmss")), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados 
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro R06: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Arquivo_R07(Optional ByVal NumFabricacao As String = "", Optional ByVal MFAdicional As String = "", Optional ByVal ModeloECF As String = "", _
    Optional ByVal NumUsuario As String = "", Optional ByVal COO As String = "", Optional ByVal CCF As String = "", Optional ByVal GNF As String = "", Optional ByVal Meio_Pagamento As String = "", _
    Optional ByVal Valor_Pago As String = "", Optional ByVal Indicador_Estorno As String = "", Optional ByVal Valor_Estornado As String = "") As Boolean Implements TalroLioPAF.Arquivo_R07
        Try
            TextoPAF = "R07" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(NumFabricacao, 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            TextoPAF = TextoPAF & Direita(MFAdicional, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            TextoPAF = TextoPAF & Direita(Mid(ModeloECF, 1, 20), 20) ' Preenche com espaço vazio a esquerda até completar 20 espaços de dados
            ' Padded with Direita, as in R06.
            TextoPAF = TextoPAF & Direita(NumUsuario, 2) ' Preenche com espaço vazio a esquerda até completar 2 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(COO), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(CCF), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(GNF), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados 
            TextoPAF = TextoPAF & Direita(Meio_Pagamento, 15) ' Preenche com espaço vazio a esquerda até completar 15 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Valor_Pago), 1)), 13) ' Preenche Zero a esquerda até completar 13 espaços de dados   
            TextoPAF = TextoPAF & Direita(Indicador_Estorno, 1) ' Preenche com espaço vazio a esquerda até completar 1 espaço de dados 
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Valor_Estornado), 1)), 13) ' Preenche Zero a esquerda até completar 13 espaços de dados   
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro R07: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Lists the pre-sale files in Diretorio whose first-line date is not today, one per line, and
    ''' shows them in a message box when there are any. Diretorio is passed ByRef but is not
    ''' changed.
    ''' </summary>
    Public Function PreVendaAberta(ByRef Diretorio As String) As String Implements TalroLioPAF.PreVendaAberta
        Try
            Dim Documentos() As String
            Dim StrArquivo As String = "", StrLinha As String = "", StrAbrir As StreamReader = Nothing
            Dim Index As Integer

            PreVendaAberta = "" ' Inicializa com valor vazio

            ' GetFiles throws when Diretorio does not exist, and here that ends in the generic
            ' error message.
            Documentos = Directory.GetFiles(Diretorio, "*.txt") ' Carrega Documentos Existentes no Diretorio contendo apenas arquivos de extensão *.txt

            For Index = 0 To Documentos.Length - 1 ' Abre o Loop de acordo com a quantidade de arquivos no objeto Documentos
                StrArquivo = Documentos(Index) ' Armazena no objeto StrArquivo o Arquivo do objeto Documentos
                If File.Exists(StrArquivo) Then ' Verifica se o arquvio existe
                    StrAbrir = New StreamReader(StrArquivo, System.Text.Encoding.UTF7) ' Cria uma nova instancia na StreamReader
                    Try
                    ' Only the first line of each file is read, and its first ten characters must
                    ' be a date CDate accepts. An empty file, a shorter first line or an
                    ' unparseable date raises an error that ends the whole scan in the Catch, and
                    ' the list comes back empty.
                    StrLinha = StrAbrir.ReadLine.Substring(0, 10) ' Ler a primeira linha eniciando no primeiro caracter e retornando ate o decimo caracter
                    ' Both branches leave the loop, so the body runs once per file.
                    While StrLinha IsNot Nothing ' Abre loop enquanto houver linhas
                        ' Files dated today are skipped. Any other date, earlier or later, is
                        ' listed.
                        If CDate(StrLinha) = Today Then ' Caso seja a data de hoje sai do loop
                            Exit While
                        Else
                            ' The pre-sale number comes from the file name. For a path ending in
                            ' 000123.txt, Right gives 000123.txt and Mid keeps 000123, so names
                            ' must be six characters plus .txt.
                            PreVendaAberta = PreVendaAberta & "Pré Venda Nº.: " & Mid(Right(Documentos(Index), 10), 1, 6) & " Dia: " & StrLinha & vbCr ' Acrescenta a pré venda na lista
                            Exit While
                        End If
                    End While
                    Finally
                    StrAbrir.Close() ' Fecha o arquivo aberto
                    End Try
                End If
            Next
            StrAbrir = Nothing ' Encerra Objeto StrAbrir
            Documentos = Nothing ' Encerra Objeto Documentos

            If PreVendaAberta <> "" Then ' Se a possuir Pré Venda Aberta exibe mensagem
                MsgBox(vbCr & PreVendaAberta, MsgBoxStyle.Critical, "TalroLio") ' Exibe uma caixa de dialogo com as pré vendas abertas em dias anteriores
            End If

        Catch ex As Exception ' Inicio da histancia de erro
            PreVendaAberta = "" ' Retorna a funcao PreVendaAberta vazia
            MsgBox("Erro no sistema: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio") ' Exibe uma caixa de dialogo com o erro do sistema
        End Try
    End Function

    ''' <summary>
    ''' Returns the last ten characters of each file name whose first-line date is earlier than
    ''' DataMovimento, joined with no separator. Two matches give 000123.txt000124.txt, so callers
    ''' split the result every ten characters.
    ''' </summary>
    Public Function PreVendaAntiga(ByVal Diretorio As String, Optional ByVal DataMovimento As String = "") As String Implements TalroLioPAF.PreVendaAntiga
        Try
            Dim Documentos() As String
            Dim StrLinha As String = "", StrAbrir As StreamReader = Nothing
            Dim Index As Integer

            PreVendaAntiga = "" ' Inicializa com valor vazio

            Documentos = Directory.GetFiles(Diretorio, "*.txt") ' Carrega Documentos Existentes no Diretorio contendo apenas arquivos de extensão *.txt

            For Index = 0 To Documentos.Length - 1 ' Abre o Loop de acordo com a quantidade de arquivos no objeto Documentos
                StrAbrir = New StreamReader(Documentos(Index), System.Text.Encoding.UTF7) ' Cria uma nova instancia na StreamReader
                Try
                StrLinha = StrAbrir.ReadLine.Substring(0, 10) ' Ler a primeira linha eniciando no primeiro caracter e retornando ate o decimo caracter
                ' Runs once per file. The reader is closed and the loop left on the first pass,
                ' whatever the date.
                While StrLinha IsNot Nothing
                    ' With DataMovimento left at its empty default, CDate throws as soon as one
                    ' file exists, and the error message is shown.
                    If CDate(StrLinha) < CDate(DataMovimento) Then ' Caso seja anterior a data do movimento acrescenta o arquivo
                        PreVendaAntiga = PreVendaAntiga & Right(Documentos(Index), 10)
                    End If
                    Exit While
                End While
                Finally
                StrAbrir.Close() ' Fecha o arquivo aberto
                End Try
            Next
            StrAbrir = Nothing
            Documentos = Nothing

        Catch ex As Exception ' Inicio da histancia de erro
            PreVendaAntiga = "" ' Retorna a funcao PreVendaAntiga vazia
            ' Error 76 is the Visual Basic path-not-found code, so a missing directory returns an
            ' empty string without a message. Any other error is shown.
            If Err.Number = 76 Then
                Exit Function
            Else
                MsgBox("Erro no sistema: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio") ' Exibe uma caixa de dialogo com o erro do sistema
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns the last ten characters of every .txt file name in Diretorio, whatever its date,
    ''' joined without separators as in PreVendaAntiga. The first line must still be at least ten
    ''' characters long, or Substring raises an error and the result is empty.
    ''' </summary>
    Public Function PreVendaAtual(ByVal Diretorio As String) As String Implements TalroLioPAF.PreVendaAtual
        Try
            Dim Documentos() As String
            Dim StrLinha As String = "", StrAbrir As StreamReader = Nothing
            Dim Index As Integer

            PreVendaAtual = ""

            Documentos = Directory.GetFiles(Diretorio, "*.txt") ' Carrega Documentos Existentes no Diretorio contendo apenas arquivos de extensão *.txt

            For Index = 0 To Documentos.Length - 1 ' Abre o Loop de acordo com a quantidade de arquivos no objeto Documentos
                StrAbrir = New StreamReader(Documentos(Index), System.Text.Encoding.UTF7)
                Try
                StrLinha = StrAbrir.ReadLine.Substring(0, 10)
                While StrLinha IsNot Nothing
                    PreVendaAtual = PreVendaAtual & Right(Documentos(Index), 10)
                    Exit While
                End While
                Finally
                StrAbrir.Close()
                End Try
            Next
            StrAbrir = Nothing ' Encerra Objeto StrAbrir
            Documentos = Nothing ' Encerra Objeto Documentos

        Catch ex As Exception
            PreVendaAtual = ""
            ' Same path-not-found handling as PreVendaAntiga: a missing directory gives an empty
            ' result with no message.
            If Err.Number = 76 Then
                Exit Function
            Else
                MsgBox("Erro no sistema: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
            End If
        End Try
    End Function

    ''' <summary>
    ''' P1 opens the product file. Any file at ArquivoPAF is deleted first, then
    ''' Enviar_ArquivoProduto adds the P2 lines and Fechar_ArquivoProduto closes it with P9.
    ''' </summary>
    Public Function Abrir_ArquivoProduto(Optional ByVal CNPJ As String = "", Optional ByVal IE As String = "", Optional ByVal IM As String = "", Optional ByVal Razao As String = "") As Boolean Implements TalroLioPAF.Abrir_ArquivoProduto
        Try
            If File.Exists(ArquivoPAF) Then ' Verifica se o Arquivo ja foi criado caso exista deleta o arquivo anterior
                File.Delete(ArquivoPAF) ' Apaga o Arquivo PAF
            End If

            TextoPAF = "P1" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(SoNumero(CNPJ), 14) ' Preenche Zero a esquerda até completar 14 espacos de dados
            TextoPAF = TextoPAF & Direita(IE, 14) ' Preenche Zero a esquerda até completar 14 espacos de dados
            TextoPAF = TextoPAF & Direita(IM, 14) ' Preenche Zero a esquerda até completar 14 espacos de dados
            TextoPAF = TextoPAF & Direita(Razao, 50) ' Preenche Zero a esquerda até completar 50 espacos de dados
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro P01: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Enviar_ArquivoProduto(Optional ByVal CNPJ As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Descricao As String = "", Optional ByVal Unidade As String = "", _
    Optional ByVal IAT As String = "", Optional ByVal IPPT As String = "", Optional ByVal Situacao As String = "", Optional ByVal Aliquota As String = "", Optional ByVal Valor As String = "") As Boolean Implements TalroLioPAF.Enviar_ArquivoProduto
        Try
            TextoPAF = "P2" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(SoNumero(CNPJ), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(CodProduto, 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(Mid(Descricao, 1, 50), 50) ' Preenche Zero a esquerda até completar 50 espaços de dados
            TextoPAF = TextoPAF & Direita(Mid(Unidade, 1, 6), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados
            TextoPAF = TextoPAF & Direita(IAT, 1) ' Preenche Zero a esquerda até completar 1 espaço de dados
            TextoPAF = TextoPAF & Direita(IPPT, 1) ' Preenche Zero a esquerda até completar 1 espaço de dados
            TextoPAF = TextoPAF & Direita(Mid(Situacao, 1, 1), 1) ' Preenche Zero a esquerda até completar 1 espaço de dados
            ' Only the last four characters of Aliquota are kept: 12345 becomes 2345.
            TextoPAF = TextoPAF & ZeroEsquerda(Right(Aliquota, 4), 4) ' Preenche Zero a esquerda até completar 4 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataValor(CDbl(Valor), 1)), 12) ' Preenche Zero a esquerda até completar 12 espaços de dados
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro Enviar Arquivo Produto: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Fechar_ArquivoProduto(Optional ByVal CNPJ As String = "", Optional ByVal IE As String = "", Optional ByVal TotalRegistro As String = "") As Boolean Implements TalroLioPAF.Fechar_ArquivoProduto
        Try
            TextoPAF = "P9" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(SoNumero(CNPJ), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(IE, 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            ' TotalRegistro is taken from the caller. Nothing here counts the lines written.
            TextoPAF = TextoPAF & ZeroEsquerda(SoNumero(TotalRegistro), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro Final Produto: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Enviar_ArquivoEstoque(Optional ByVal CNPJ As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Descricao As String = "", Optional ByVal Unidade As String = "", _
    Optional ByVal Sinal As String = "", Optional ByVal Quantidade As String = "", Optional ByVal DtEstoque As String = "") As Boolean Implements TalroLioPAF.Enviar_ArquivoEstoque
        Try
            TextoPAF = "E2" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(SoNumero(CNPJ), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(CodProduto, 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(Mid(Descricao, 1, 50), 50) ' Preenche Zero a esquerda até completar 50 espaços de dados
            TextoPAF = TextoPAF & Direita(Mid(Unidade, 1, 6), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados
            TextoPAF = TextoPAF & Direita(Sinal, 1) ' Preenche Zero a esquerda até completar 1 espaço de dados
            TextoPAF = TextoPAF & ZeroEsquerda(LpNumero(FormataQde(CDbl(Quantidade), 1)), 9) ' Preenche Zero a esquerda até completar 9 espaços de dados
            ' The width of the date is whatever FormataData mode 2 yields once non-digits are
            ' removed. No padding is applied.
            TextoPAF = TextoPAF & SoNumero(FormataData(CStr(CDate(DtEstoque)), 2)) ' Data do Estoque somente com numeros
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro Enviar Arquivo Estoque: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Fechar_ArquivoEstoque(Optional ByVal CNPJ As String = "", Optional ByVal IE As String = "", Optional ByVal TotalRegistro As String = "") As Boolean Implements TalroLioPAF.Fechar_ArquivoEstoque
        Try
            TextoPAF = "E9" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(SoNumero(CNPJ), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(IE, 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            ' As in P9, the total is the count passed by the caller.
            TextoPAF = TextoPAF & ZeroEsquerda(SoNumero(TotalRegistro), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro Final Estoque: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' E1 opens the stock file and deletes any file at ArquivoPAF. Enviar_ArquivoEstoque adds the
    ''' E2 lines and Fechar_ArquivoEstoque closes it with E9.
    ''' </summary>
    Public Function Abrir_ArquivoEstoque(Optional ByVal CNPJ As String = "", Optional ByVal IE As String = "", Optional ByVal IM As String = "", Optional ByVal Razao As String = "") As Boolean Implements TalroLioPAF.Abrir_ArquivoEstoque
        Try
            If File.Exists(ArquivoPAF) Then ' Verifica se o Arquivo ja foi criado caso exista deleta o arquivo anterior
                File.Delete(ArquivoPAF) ' Apaga o Arquivo PAF
            End If

            TextoPAF = "E1" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(SoNumero(CNPJ), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            ' IE and IM are zero-padded here, while Abrir_ArquivoProduto and Enviar_PAFDesenvolve
            ' pad them with Direita.
            TextoPAF = TextoPAF & ZeroEsquerda(IE, 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & ZeroEsquerda(IM, 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(Mid(Razao, 1, 50), 50) ' Preenche Zero a esquerda até completar 50 espaços de dados
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro Abertura Estoque: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Property ArquivoPAF() As String Implements TalroLioPAF.ArquivoPAF
        Set(ByVal Value As String)
            VarArquivoPAF = Value
        End Set
        Get
            Return VarArquivoPAF
        End Get
    End Property

    ''' <summary>
    ''' Call once per executable. CodigoMD5 is written as given, such as the value returned by
    ''' Gerar_MD5.
    ''' </summary>
    Public Function Enviar_ExecutavelPAF(Optional ByVal NomeExecutavel As String = "", Optional ByVal CodigoMD5 As String = "") As Boolean Implements TalroLioPAF.Enviar_ExecutavelPAF
        Try
            TextoPAF = "N3" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(NomeExecutavel, 50) ' Nome do Executavel
            TextoPAF = TextoPAF & Direita(CodigoMD5, 32) ' Codigo MD5
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro Final Identificação PAF: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Enviar_FinalizaIdPAF(Optional ByVal CNPJ As String = "", Optional ByVal IE As String = "", Optional ByVal TotalRegistro As String = "") As Boolean Implements TalroLioPAF.Enviar_FinalizaIdPAF
        Try
            TextoPAF = "N9" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(SoNumero(CNPJ), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(IE, 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            ' The total is the count passed by the caller. Nothing here counts the N lines
            ' written.
            TextoPAF = TextoPAF & ZeroEsquerda(SoNumero(TotalRegistro), 6) ' Preenche Zero a esquerda até completar 6 espaços de dados
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro Final Identificação PAF: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Enviar_IdentificaPAF(Optional ByVal NumeroLaudo As String = "", Optional ByVal NomePAF As String = "", Optional ByVal VersaoPAF As String = "") As Boolean Implements TalroLioPAF.Enviar_IdentificaPAF
        Try
            TextoPAF = "N2" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(NumeroLaudo, 10) ' Número do Laudo
            TextoPAF = TextoPAF & Direita(NomePAF, 50) ' Nome do PAF
            TextoPAF = TextoPAF & Direita(VersaoPAF, 10) ' Versão Laudo
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro Identificação PAF: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' N1 opens the identification file and deletes any file at ArquivoPAF. Enviar_IdentificaPAF,
    ''' Enviar_ExecutavelPAF and Enviar_FinalizaIdPAF add the N2, N3 and N9 lines.
    ''' </summary>
    Public Function Enviar_PAFDesenvolve(Optional ByVal CNPJDesenvolvedor As String = "", Optional ByVal IE As String = "", Optional ByVal IM As String = "", Optional ByVal RazaoDesenvolvedor As String = "") As Boolean Implements TalroLioPAF.Enviar_PAFDesenvolve
        Try
            If File.Exists(ArquivoPAF) Then ' Verifica se o Arquivo ja foi criado caso exista deleta o arquivo anterior
                File.Delete(ArquivoPAF) ' Apaga o Arquivo PAF
            End If
            TextoPAF = "N1" ' Tipo do Registro
            TextoPAF = TextoPAF & Direita(SoNumero(CNPJDesenvolvedor), 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(IE, 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(IM, 14) ' Preenche Zero a esquerda até completar 14 espaços de dados
            TextoPAF = TextoPAF & Direita(RazaoDesenvolvedor, 50) ' Preenche Zero a esquerda até completar 50 espaços de dados
            GravaArquivo(ArquivoPAF, TextoPAF)

        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro Identificação Desenvolvedor: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    ''' <summary>
    ''' Rewrites WinPAF.XML with each value encrypted by Cripto. XmlWriter.Create replaces an
    ''' existing file. Arquivo_R01 reads the elements by index, so the write order below must stay
    ''' as it is.
    ''' </summary>
    Public Function Arquivo_WinPAF(ByVal Serie As String, ByVal GdeTotal As String, ByVal ChavePublica As String, ByVal ChavePrivada As String, _
    ByVal Md5 As String, ByVal CNPJd As String, ByVal IEd As String, ByVal IMd As String, ByVal Razaod As String, ByVal Aplicativo As String, _
    ByVal Versao As String, ByVal Laudo As String, ByVal Endereco As String, ByVal MD5Txt As String) As Boolean Implements TalroLioPAF.Arquivo_WinPAF

        Try
            Dim XmlSet As New XmlWriterSettings()

            XmlSet.Indent = True 'Define que os elementos serao indentados
            ' With Indent on and an empty IndentChars, each element starts on a new line with no
            ' leading spaces.
            XmlSet.IndentChars = ("") 'Define porque carater a identação sera feita.
            XmlSet.OmitXmlDeclaration = False 'Setando para True omitira a declaracao XML: <? xml version="1.0" encoding="Encoding.UTF8"?>

            XmlSet.NewLineOnAttributes = False 'Se definido como True cada atributo sera gravado em uma nova linha. O padrão é False.

            TextoXML = XmlWriter.Create(Registro("Local", "", "PAF") & "WinPAF.XML", XmlSet)

            TextoXML.WriteStartDocument() 'Cria um novo documento XML <? xml version="1.0" encoding="utf-8"?>
            TextoXML.WriteStartElement("ECF") 'Grava uma tag de inicio. O primeiro elemento que é fechado é o ultimo aberto
            
            TextoXML.WriteElementString("Serie", Cripto(Serie, True))
            TextoXML.WriteElementString("Total", Cripto(GdeTotal, True))
            TextoXML.WriteElementString("MD5", Cripto(Md5, True))
            TextoXML.WriteElementString("CNPJd", Cripto(CNPJd, True))
            TextoXML.WriteElementString("IEd", Cripto(IEd, True))
            TextoXML.WriteElementString("IMd", Cripto(IMd, True))
            TextoXML.WriteElementString("Razaod", Cripto(Razaod, True))
            TextoXML.WriteElementString("Aplicativo", Cripto(Aplicativo, True))
            TextoXML.WriteElementString("Versao", Cripto(Versao, True))
            TextoXML.WriteElementString("Laudo", Cripto(Laudo, True))
            TextoXML.WriteElementString("Endereco", Cripto(Endereco, True))
            TextoXML.WriteElementString("MD5Txt", Cripto(MD5Txt, True))

            TextoXML.WriteEndElement() 'Grava uma tag de termino para o proximo elemento aberto
            ' Close flushes the buffer, so the file is complete only after this call.
            TextoXML.Close() 'Fecha o objeto e chama o Flush() para o buffer ser gravado para o documento

        Catch ex As Exception
            MsgBox("Erro no sistema Arquivo WinPAF: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try

    End Function

#End Region

End Class
