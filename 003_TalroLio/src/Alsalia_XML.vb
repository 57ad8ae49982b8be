''' <summary>
''' Builds one electronic invoice XML file section by section through the single XmlWriter kept in
''' TextoXML, which Alsalia_Inicio creates for a file named after the access key. Every later method
''' writes at the writer's current position, and the writer only moves forward, so the order of
''' calls alone decides the order and nesting of elements in the file. Several methods leave an
''' element open for a partner to close: Alsalia_Produto and Alsalia_ProdutoFIM, Alsalia_ImpostoAbre
''' and Alsalia_ImpostoFecha, Alsalia_Importacao and Alsalia_AdicaoImportacao, Alsalia_Transporte
''' and Alsalia_Volume, Alsalia_Cobranca and Alsalia_Duplicata. Input checks only raise message
''' boxes and never stop the writing, and decimal values are formatted with the en-US culture so
''' they always use a dot. Alsalia_Rodape ends the document and closes the file.
''' </summary>
<System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)> Public Class Alsalia_XML
    Inherits Alsalia_Funcao
    Implements NFeXML
    ''' <summary>
    ''' Created together with each instance. Alsalia_ChaveNFe copies the full key, check digit
    ''' included, into its NFeChave property, so other code can read the key from here once that
    ''' call has run.
    ''' </summary>
    Public WebNota As New Alsalia_NFe
    ''' <summary>
    ''' Stays Nothing until Alsalia_Inicio creates it. Every other section method dereferences it
    ''' without a check, so calling one first, or after Inicio failed, raises
    ''' NullReferenceException.
    ''' </summary>
    Public TextoXML As System.Xml.XmlWriter = Nothing
    ''' <summary>
    ''' The file path is built by plain concatenation, SalvarEm &amp; NFeChave &amp; "-nfe.XML", so
    ''' SalvarEm must already end with a path separator. Returns True only after the writer exists
    ''' and both opening elements are written. On any exception it shows the error and returns the
    ''' Boolean default False, and TextoXML is left as it was at the failure point, possibly still
    ''' Nothing.
    ''' </summary>
    Public Function Alsalia_Inicio(ByVal NFeChave As String, _
                         ByVal Versao As String, ByVal SalvarEm As String) As Boolean Implements NFeXML.Alsalia_Inicio
        Try
            ' An existing file with the same name is first opened with ReadWrite access and closed
            ' at once, then deleted. If another process holds the file in a way that blocks this
            ' open, the exception goes to the Catch below, so a locked old file stops the run
            ' before anything new is written.
            If System.IO.File.Exists(SalvarEm & NFeChave & "-nfe.XML") Then
                Using fs As System.IO.FileStream = System.IO.File.Open(SalvarEm & NFeChave & "-nfe.XML", System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.ReadWrite, System.IO.FileShare.Write)
                    fs.Close()
                    Kill(SalvarEm & NFeChave & "-nfe.XML")
                    ' Tempo(100) runs between the deletion and the moment the writer below creates
                    ' a file at the same path.
                    Tempo(100)
                End Using
            End If
            ' Indent set to True with an empty IndentChars puts every element on its own line with
            ' no leading spaces. OmitXmlDeclaration set to False keeps the XML declaration that
            ' WriteStartDocument emits.
            Dim settings As New System.Xml.XmlWriterSettings()
            settings.Indent = True
            settings.IndentChars = ""
            settings.OmitXmlDeclaration = False
            settings.NewLineOnAttributes = False
            ' Creates the file and holds it open until Alsalia_Rodape closes the writer.
            TextoXML = System.Xml.XmlWriter.Create(SalvarEm & NFeChave & "-nfe.XML", settings)
            TextoXML.WriteStartDocument()
            ' Only this root element names the namespace. Every later WriteStartElement passes no
            ' namespace, so all other elements appear unprefixed under this default namespace.
            TextoXML.WriteStartElement("NFe", "http://www.portalfiscal.inf.br/nfe")
            TextoXML.WriteStartElement("infNFe")
            ' The Id attribute is the literal "NFe" followed by the key, so a 44-character key
            ' gives a 47-character Id.
            TextoXML.WriteAttributeString("Id", "NFe" & NFeChave)
            TextoXML.WriteAttributeString("versao", Versao)
            Alsalia_Inicio = True
        Catch ex As Exception
            ' Inside the Catch block Err is filled from the caught exception, so the number and
            ' description shown come from the failure in the Try block.
            MsgBox("Erro no PROCESSO: Inicio Nota Fiscal." & vbCr & _
                   "Número: " & Err.Number & vbCr & _
                   "Descrição: " & Err.Description, vbInformation, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Builds the 43-digit base from fixed-width fields in this order: state code (2), yyMM (4),
    ''' CNPJ (14), model (2), series (3), number (9), emission type (1) and the eight-digit code
    ''' (8). The check digit is appended after them. Example: UFCodigo 35, Modelo 55, Serie 1,
    ''' TpEmissao 1 and Nota 123 give "35", "55", "001", "000000123", "1" and "00000123". The checks
    ''' only warn, so a key is returned and stored in WebNota even when they fail.
    ''' </summary>
    Public Function Alsalia_ChaveNFe(ByVal UFCodigo As Integer, ByVal DtEmissao As Date, _
                         ByVal CNPJ As String, ByVal Modelo As Integer, _
                         ByVal Serie As Integer, ByVal TpEmissao As Integer, ByVal Nota As Integer) As String _
                                              Implements NFeXML.Alsalia_ChaveNFe
        Dim UF As String = String.Format("{0:D2}", UFCodigo)
        ' Format with "yyMM" takes the last two digits of the year and then the two-digit month of
        ' DtEmissao.
        Dim Ano As String = Format(DtEmissao, "yyMM")
        Dim CNPJNFe As String = String.Format("{0:D14}", SoNumero(CNPJ))
        ' The D formats pad with zeros on the left but never cut digits, so a value wider than its
        ' field makes the whole key longer.
        Dim Mod55 As String = String.Format("{0:D9}", Nota)
        Dim SerieNota As String = String.Format("{0:D3}", Serie)
        Dim ModNota As String = String.Format("{0:D2}", Modelo)
        Dim TpEmiss As String = String.Format("{0:D1}", TpEmissao)
        ' The eight-digit code field is filled from Nota as well. The cNF later passed to
        ' Alsalia_IDNFE therefore has to equal Nota for the ide group to match the key.
        Dim NumerodaNota As String = String.Format("{0:D8}", Nota)
        ' A CNPJ that fails the check only raises a message; the key is still built from it.
        If CNPJ_CPF(CNPJ) = False Then
            MsgBox("CNPJ/CPF INVÁLIDO, não será possível iniciar a chave.", vbCritical, "TalroLio")
        End If
        Dim NFeChave As String = Trim(UF & Ano & CNPJNFe & ModNota & SerieNota & Mod55 & TpEmiss & NumerodaNota)
        ' Calculo_DV11 gets exactly the 43 digits built above, and its result is appended as the
        ' final character.
        Dim DV11Chave As String = Calculo_DV11(NFeChave)
        Dim Saida1 As String = NFeChave & DV11Chave
        WebNota.NFeChave = NFeChave & DV11Chave
        ' This check catches any field that overflowed its width. Example: Nota 123456789 fills
        ' the nine-digit field exactly, but the eight-digit code field also comes out as nine
        ' digits, so the key grows to 45 characters and the message appears. The longer value is
        ' still returned and still stored in WebNota.
        If Len(Saida1) <> 44 Then
            MsgBox("Erro ao gerar a chave de acesso.", vbCritical, "TalroLio")
        End If
        Alsalia_ChaveNFe = Saida1
        Exit Function
    End Function
    ''' <summary>
    ''' Returns Calculo_DV11 over the given key. The caller passes the 43 digits without the check
    ''' digit, as Alsalia_ChaveNFe does.
    ''' </summary>
    Public Function Alsalia_Digito(Optional ByVal Chave As String = "") As String Implements NFeXML.Alsalia_Digito
        Alsalia_Digito = Calculo_DV11(Chave)
    End Function
    ''' <summary>
    ''' Writes the ide group at the writer's current position, which right after Alsalia_Inicio is
    ''' inside infNFe. Each parameter check shows its own message box and then carries on, so
    ''' several messages can appear for one call. Resultado starts as True and is never set to False
    ''' on any path, so the method returns True whenever no exception escapes.
    ''' </summary>
    Public Function Alsalia_IDNFE(ByVal cUF As Integer, ByVal cNF As Integer, ByVal natOp As String, _
                            ByVal indPag As Integer, ByVal Modelo As Integer, ByVal Serie As Integer, _
                            ByVal NumNF As String, ByVal DtEmissao As Date, ByVal Saida As String, _
                            ByVal Hora As String, ByVal Tipo As String, ByVal cMunFG As String, _
                            ByVal Referencia As Integer, ByVal Impressao As Integer, _
                            ByVal TpEmis As Integer, ByVal IdAmbiente As Integer, ByVal Finalidade As Integer, _
                            ByVal Processo As Integer, Optional ByVal Versao As String = "", _
                            Optional ByVal CNPJ As String = "", Optional ByVal Digito As String = "0", _
                            Optional ByVal dhCont As String = "", Optional ByVal xJust As String = "") As Boolean Implements NFeXML.Alsalia_IDNFE

        Dim Resultado As Boolean = True

        If IsNumeric(cUF) = False Then
            MsgBox("Erro ao informar o código do Estado na identificação da NFe.", vbCritical, "TalroLio")
        End If
        If IsNumeric(cNF) = False Then
            MsgBox("O campo 'CÓDIGO DA NFe', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        End If
        ' A blank natOp only warns; the element is still written with whatever TiraAcento returns
        ' for it.
        If Trim(natOp) = "" Then
            MsgBox("O campo 'DESCRIÇÃO DA NATUREZA DA OPERAÇÂO', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        End If
        If IsNumeric(indPag) = False Then
            MsgBox("O campo 'FORMA DE PAGAMENTO', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        End If
        If IsNumeric(Modelo) = False Then
            MsgBox("O campo 'MODELO DA NFe', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        End If
        If IsNumeric(Serie) = False Then
            MsgBox("O campo 'SÉRIE DA NFe', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        End If
        If IsNumeric(NumNF) = False Then
            MsgBox("O campo 'NÚMERO DA NFe', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        End If
        If IsDate(DtEmissao) = False Then
            MsgBox("O campo 'DATA/EMISSÃO', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        End If
        If IsNumeric(Tipo) = False Then
            MsgBox("O campo 'TIPO DE DOCUMENTO FISCAL', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        End If
        ' The length test runs on the raw string, before SoNumero, so it counts every character.
        ' The code must have exactly seven characters, with no punctuation or spaces, to avoid the
        ' message.
        If cMunFG.ToString.Length <> 7 Then
            MsgBox("O campo Código do municipio do Emitente, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        End If
        If IsNumeric(Impressao) = False Then
            MsgBox("O campo 'FORMATO DE IMPRESSÃO DA DANFE', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        End If
        ' The ide group is written only in the Else branch of this test. If the first condition
        ' holds, nothing goes into the file and the method still returns True.
        If IsNumeric(TpEmis) = False AndAlso (Not TpEmis = 1 Or Not TpEmis = 2 Or Not TpEmis = 3 Or Not TpEmis = 4) Then
            MsgBox("O campo Tipo de Emissão está incorreto." & vbCr & vbCr & "2 = teContingencia" & vbCr & "3 = teSCAN" & vbCr & "4 = teDPEC" & vbCr & "5 = teFSDA.", vbCritical, "TalroLio")
            Resultado = True
        Else
            If IsNumeric(Digito) = False Then
                MsgBox("O campo 'DÍGITO VERIFICADOR DA NFe', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            End If
            ' IdAmbiente is an Integer compared with the strings "1" and "2"; Visual Basic
            ' converts between them. Any other value warns but is still written to tpAmb below.
            If IdAmbiente <> "1" And IdAmbiente <> "2" Then
                MsgBox("O Ambiente de envio de ser 1 ou 2. O valor informa está incorreto.", vbCritical, "TalroLio")
            End If
            If IsNumeric(Finalidade) = False Then
                MsgBox("O campo '1- NF-e NORMAL/ 2-NF-e COMPLEMENTAR / 3 – NF-e de AJUSTE', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            End If
            If IsNumeric(Processo) = False Then
                MsgBox("O campo 'Identificador do processo de emissão da NF-e: 0 - emissão de NF-e com aplicativo do contribuinte; 1 - emissão de NF-e avulsa pelo Fisco; 2 - emissão de NF-e avulsa, pelo contribuinte com seu certificado digital, através do site do Fisco; 3- emissão NF-e pelo contribuinte com aplicativo fornecido pelo Fisco.', deverá ser informado de forma correta. ", vbCritical, "Erro na criação de sua NF-e , USE VALOR (Zero-0) como padrão.")
            End If
            If Trim(Versao) = "" Then
                MsgBox("O campo 'VERSÃO DO APLICATIVO EMISSOR DA NFe', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            End If

            With TextoXML
                '\ide
                .WriteStartElement("ide")
                ' With cNF 123 this gives "00000123", the same eight digits that Alsalia_ChaveNFe
                ' places before the check digit when Nota is 123. cUF is padded the same way, so
                ' 35 stays "35" and 5 becomes "05".
                .WriteElementString("cUF", String.Format("{0:D2}", cUF))
                .WriteElementString("cNF", String.Format("{0:D8}", cNF))
                .WriteElementString("natOp", TiraAcento(natOp, 60))
                .WriteElementString("indPag", String.Format("{0:D1}", indPag))
                .WriteElementString("mod", String.Format("{0:D2}", Modelo))
                ' Serie goes out through implicit conversion with no padding, so 1 is written as
                ' "1", while the key built by Alsalia_ChaveNFe carries "001".
                .WriteElementString("serie", Serie)
                .WriteElementString("nNF", NumNF)
                ' dEmi holds only the date part, as yyyy-MM-dd.
                .WriteElementString("dEmi", Format(DtEmissao, "yyyy-MM-dd"))
                ' Saida and Hora are strings; when empty, their elements are left out. Saida is
                ' parsed with CDate under the current culture, so it must be in a date form that
                ' the machine's culture accepts, or CDate throws.
                If Saida <> "" Then
                    .WriteElementString("dSaiEnt", Format(CDate(Saida), "yyyy-MM-dd"))
                End If
                If Hora <> "" Then
                    .WriteElementString("hSaiEnt", _
                    String.Format(Hora, "HH:MM:SS"))
                End If

                ' Tipo is a String, and String does not implement IFormattable, so the D1
                ' specifier has no effect and the value is written as passed. The same holds for
                ' Digito below.
                .WriteElementString("tpNF", String.Format("{0:D1}", Tipo)) 'Tipo de operacao 0-entrada / 1-saida
                .WriteElementString("cMunFG", SoNumero(cMunFG))
                .WriteElementString("tpImp", String.Format("{0:D1}", Impressao)) '1-Retrato / 2-Paisagem
                .WriteElementString("tpEmis", String.Format("{0:D1}", TpEmis)) '1-normal / 2-contingencia 
                ' Nothing here derives Digito from the key; it is written exactly as passed.
                ' Making it match the check digit that Alsalia_ChaveNFe appended is up to the
                ' caller.
                .WriteElementString("cDV", String.Format("{0:D1}", Digito)) 'dígito verificador
                .WriteElementString("tpAmb", String.Format("{0:D1}", IdAmbiente)) ' Identificação do Ambiente: 1 – Produção / 2 - Homologação
                .WriteElementString("finNFe", String.Format("{0:D1}", Finalidade)) ' 1- NF-e normal / 2 - NF-e complementar/ 3 – NF-e de ajuste / 4- Devolução de mercadoria
                .WriteElementString("procEmi", String.Format("{0:D1}", Processo))
                .WriteElementString("verProc", TiraAcento(Versao, 20))

                ' TpEmis is an Integer compared with "1". For any emission type other than 1,
                ' xJust is always written, even when empty, while dhCont appears only when given.
                ' In the dhCont pattern the letter T is not a format specifier, so it is copied
                ' into the output as a literal separator.
                If TpEmis <> "1" Then
                    If dhCont <> "" Then
                        .WriteElementString("dhCont", Format(CDate(dhCont), "yyyy-MM-ddTHH:mm:ss"))
                    End If
                    .WriteElementString("xJust", TiraAcento(xJust, 256))
                End If
                ' Closes ide. Whatever the caller writes next lands as a sibling of ide inside
                ' infNFe.
                .WriteEndElement()
            End With
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Writes NFref holding refNFe, refNF, refNFP and refECF, all four on every call. The optional
    ''' parameters default to empty strings, so the unused groups come out as empty elements rather
    ''' than being left out. Only refNFe passes through SoNumero; numeric parameters are converted
    ''' implicitly, so Single nNF 123 becomes "123". The result is always the initial False.
    ''' </summary>
    Public Function Alsalia_Referencia(ByVal refNFe As String, ByVal cUF As Integer, ByVal DtEmissao As String, ByVal CNPJ As String, ByVal Modelo As Integer, ByVal Serie As Integer, ByVal nNF As Single, Optional ByVal cUFProdutor As String = "", Optional ByVal DtEmissaoProdutor As String = "", Optional ByVal CNPJProdutor As String = "", Optional ByVal CPFProdutor As String = "", Optional ByVal IE As String = "", Optional ByVal ModeloProdutor As String = "", Optional ByVal SerieProdutor As String = "", Optional ByVal nNFProdutor As String = "", Optional ByVal refCTe As String = "", Optional ByVal ModeloECF As String = "", Optional ByVal nECF As String = "", Optional ByVal nCOO As String = "") As Boolean Implements NFeXML.Alsalia_Referencia
        Dim Resultado As Boolean = False

        With TextoXML
            'Se alguem deseja utilizar faça aqui a inclusão de dados
            'Dentro desta tag não foi tratado qualquer dado de entrada, fica a critério de 
            'quem interessar, incluir abaixo o código necessário.

            .WriteStartElement("NFref")
            .WriteElementString("refNFe", SoNumero(refNFe))

            .WriteStartElement("refNF")
            ' The refNF values are written exactly as passed. The DtEmissao string is not
            ' reformatted, so it must already have the form wanted in AAMM.
            .WriteElementString("cUF", cUF)
            .WriteElementString("AAMM", DtEmissao)
            .WriteElementString("CNPJ", CNPJ)
            .WriteElementString("mod", Modelo)
            .WriteElementString("serie", Serie)
            .WriteElementString("nNF", nNF)
            .WriteEndElement()
            .WriteStartElement("refNFP")
            .WriteElementString("cUF", cUFProdutor)
            .WriteElementString("AAMM", DtEmissaoProdutor)
            .WriteElementString("CNPJ", CNPJProdutor)
            .WriteElementString("CPF", CPFProdutor)
            .WriteElementString("IE", IE)
            .WriteElementString("mod", ModeloProdutor)
            .WriteElementString("serie", SerieProdutor)
            .WriteElementString("nNF", nNFProdutor)
            ' refCTe is written inside refNFP, after its nNF.
            .WriteElementString("refCTe", refCTe)
            .WriteEndElement()

            ' refECF is opened, filled and closed on every call, even when all three values are
            ' empty.
            .WriteStartElement("refECF")
            .WriteElementString("mod", ModeloECF)
            .WriteElementString("nECF", nECF)
            .WriteElementString("nCOO", nCOO)
            .WriteEndElement()

            .WriteEndElement()

        End With

        Alsalia_Referencia = Resultado

    End Function
    ''' <summary>
    ''' Writes "emit" with its address group "enderEmit". Optional elements are omitted when their
    ''' argument is empty. The remaining elements keep the layout sequence, so do not reorder them.
    ''' </summary>
    ''' <summary>The referenced NF-e of a return or complement, by its access key (Modelo 55).</summary>
    Public Function Alsalia_ReferenciaNFe(ByVal Modelo As String, ByVal Chave As String, Optional ByVal refCTe As String = "", Optional ByVal Devolucao As Boolean = False) As Boolean Implements NFeXML.Alsalia_ReferenciaNFe
        TextoXML.WriteStartElement("NFref")
        TextoXML.WriteElementString("refNFe", SoNumero(Chave))
        TextoXML.WriteEndElement()
        Return True
    End Function
    ''' <summary>
    ''' Every check below only raises a message box. The emit group is then written in every case,
    ''' using whatever values arrived, with the address in enderEmit and the registration numbers
    ''' after it.
    ''' </summary>
    Public Function Alsalia_Emitente(Optional ByVal CNPJ As String = "", _
                           Optional ByVal Nome As String = "", Optional ByVal Fantasia As String = "", _
                           Optional ByVal IE As String = "", Optional ByVal IEst As String = "", _
                           Optional ByVal IM As String = "", Optional ByVal CNAE As String = "", _
                           Optional ByVal Logradouro As String = "", Optional ByVal Numero As String = "", _
                           Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", _
                           Optional ByVal CodMunicipio As String = "", Optional ByVal Municipio As String = "", _
                           Optional ByVal UF As String = "", Optional ByVal CEP As String = "", _
                           Optional ByVal CodPais As String = "", Optional ByVal NomePais As String = "", _
                           Optional ByVal Telefone As String = "", Optional ByVal CRT As Integer = 1) As Boolean Implements NFeXML.Alsalia_Emitente

        'Todas as seções inicializam como resultado Falso.
        Dim Resultado As Boolean = False

        'Verifica se as informações necessárias estão configuradas da forma correta.

        'CNPJ do emitente
        If Trim(CNPJ) = "" Then MsgBox("O campo 'CÓDIGO DO CNPJ' do EMITENTE, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        ' CNPJ is replaced by its SoNumero result before validation, so the same cleaned value
        ' reaches both CNPJ_CPF and the CNPJ element below.
        CNPJ = SoNumero(CNPJ)

        'Chama rotina para validar CNPJ do emitente
        If CNPJ_CPF(CNPJ) = False Then
            MsgBox("O CNPJ/CPF INVÁLIDO do Emitente está incorreto, não será possível prosseguir.", vbCritical, "TalroLio")
        End If
        'Obriga a informar nome da empresa do emitente
        If Trim(Nome) = "" Then MsgBox("O campo 'NOME' do EMITENTE, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar nome do logradouro do emitente
        If Trim(Logradouro) = "" Then MsgBox("O campo 'LOGRADOURO' do EMITENTE, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Sem número do logradouro usa S/N
        If Trim(Numero) = "" Then Numero = "S/N"
        'Obriga a informar o bairro do emitente
        If Trim(Bairro) = "" Then MsgBox("O campo 'BAIRRO' do EMITENTE, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar o código do Municipio do emitente
        If Trim(CodMunicipio) = "" Then MsgBox("O campo 'CÓDIGO DO MUNICÍPIO' do EMITENTE, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar nome do Municipio do emitente
        If Trim(Municipio) = "" Then MsgBox("O campo 'NOME DO MUNICÍPIO' do EMITENTE, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar o UF do emitente
        If Trim(UF) = "" Then MsgBox("O campo 'SIGLA DO UF' do EMITENTE, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar a IE do Emitente
        If Trim(IE) = "" Then MsgBox("O campo 'INSCRIÇÃO ESTADUAL' do EMITENTE, deverá ser informado de forma correta. ", vbCritical, "TalroLio")

        'Verifica se CRT está configurado corretamente de forma numérica.
        If CRT <> "1" And CRT <> "2" And CRT <> "3" Then MsgBox("Código do regime tributário no emitente está errado." & vbCr & vbCr & "[ 1 ] - Simples Nacional." & vbCr & "[ 2 ] - Simples Nacional excesso de sublimite de receita bruta." & vbCr & "[ 3 ] - Regime Normal.", vbCritical, "TalroLio")

        With TextoXML
            .WriteStartElement("emit")
            .WriteElementString("CNPJ", CNPJ)
            .WriteElementString("xNome", TiraAcento(Nome, 60))
            ' Fantasia is compared without Trim, so a value made only of spaces still produces an
            ' xFant element.
            If Fantasia <> "" Then
                .WriteElementString("xFant", TiraAcento(Fantasia, 60))
            End If
            .WriteStartElement("enderEmit")
            .WriteElementString("xLgr", TiraAcento(Logradouro, 60))
            .WriteElementString("nro", Numero)
            If Complemento <> "" Then
                .WriteElementString("xCpl", TiraAcento(Complemento, 60))
            End If
            .WriteElementString("xBairro", TiraAcento(Bairro, 60))
            .WriteElementString("cMun", SoNumero(CodMunicipio))
            .WriteElementString("xMun", TiraAcento(Municipio, 60))
            ' UF is cut to its first two characters, so "SPX" would be written as "SP".
            .WriteElementString("UF", Mid(UF, 1, 2))
            ' CEP is trimmed before the emptiness test, while CodPais and NomePais below are
            ' compared raw.
            If Trim(CEP) <> "" Then
                .WriteElementString("CEP", SoNumero(CEP))
            End If
            If CodPais <> "" Then
                .WriteElementString("cPais", CodPais)
            End If
            If NomePais <> "" Then
                .WriteElementString("xPais", NomePais)
            End If
            ' fone is always present in enderEmit, as an empty element when Telefone is empty.
            ' Alsalia_Destinatario leaves it out in that case.
            .WriteElementString("fone", SoNumero(Telefone))
            .WriteEndElement()
            ' IE comes after enderEmit is closed, so it is a direct child of emit.
            .WriteElementString("IE", SoNumero(IE))
            If IEst <> "" Then
                .WriteElementString("IEST", IEst)
            End If
            ' The IM test also controls CNAE: CNAE is written only together with IM, and it is
            ' written even when empty whenever IM is given.
            If IM <> "" Then
                .WriteElementString("IM", IM)
                .WriteElementString("CNAE", CNAE)
            End If
            .WriteElementString("CRT", CRT)
            ' Closes emit. It is the same writer that the With block targets.
            TextoXML.WriteEndElement()
        End With

    End Function

    ''' <summary>
    ''' Writes dest with its address in enderDest, followed by IE, ISUF and email. The identifier
    ''' goes under CNPJ or CPF depending on its length after cleaning, except for the municipality
    ''' code 9999999. Checks only warn, and the group is always written.
    ''' </summary>
    Public Function Alsalia_Destinatario(Optional ByVal CNPJCPF As String = "", _
                                       Optional ByVal Nome As String = "", Optional ByVal Logradouro As String = "", _
                                       Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", _
                                       Optional ByVal Bairro As String = "", Optional ByVal CodMunicipio As String = "", _
                                       Optional ByVal Municipio As String = "", Optional ByVal UF As String = "", _
                                       Optional ByVal CEP As String = "", Optional ByVal CodPais As String = "", _
                                       Optional ByVal NomePais As String = "", Optional ByVal Telefone As String = "", _
                                       Optional ByVal IE As String = "", Optional ByVal Suframa As String = "", _
                                       Optional ByVal Email As String = "") As Boolean Implements NFeXML.Alsalia_Destinatario

        'Todas as seções inicializam como resultado Falso.
        Dim Resultado As Boolean = False

        'Verifica se os dados do destinatário estão corretos para evitar erro no envio da Nota.
        If Trim(Numero) = "" Then Numero = "S/N"
        If Trim(Nome) = "" Then MsgBox("O campo 'NOME' do destinatário, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(Bairro) = "" Then MsgBox("O campo 'BAIRRO' do destinatário, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(UF) = "" Then MsgBox("O campo 'SIGLA DO UF' do destinatário, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(Logradouro) = "" Then MsgBox("O campo 'LOGRADOURO' do destinatário, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(Municipio) = "" Then MsgBox("O campo 'NOME DO MUNICÍPIO' do destinatário, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(CodMunicipio) = "" Then MsgBox("O campo 'CÓDIGO DO MUNICÍPIO' do EMITENTE, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Verifica se está informando o CPF/CNPJ do destinatário corretamente, para evitar erro no envio da Nota.
        If Trim(CodMunicipio) <> "9999999" Then
            CNPJCPF = SoNumero(CNPJCPF)
            If Trim(CNPJCPF) = "" Then MsgBox("O campo número do CPF/CNPJ do destinatário, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            'Valida o CNPJ/CPF questiona o usuário para verificação se está realmente certo.
            If CNPJ_CPF(CNPJCPF) = False Then
                MsgBox("O CNPJ/CPF INVÁLIDO do destinatário está incorreto, não será possível prosseguir.", vbCritical, "TalroLio")
            End If

        End If

        With TextoXML
            'Inicializa Objeto Destinatario
            TextoXML.WriteStartElement("dest")
            'Verifica se o Destinatário é EXTERIOR e inclui o CNPJ ou CPF dependendo do caso.
            If CodMunicipio = "9999999" Then
                .WriteElementString("CNPJ", CNPJCPF)
            Else
                If Len(CNPJCPF) > 11 Then
                    .WriteElementString("CNPJ", CNPJCPF)
                Else
                    .WriteElementString("CPF", CNPJCPF)
                End If
            End If
            'Inicializa dados do Destinatário
            .WriteElementString("xNome", TiraAcento(Nome, 60))
            .WriteStartElement("enderDest")
            .WriteElementString("xLgr", TiraAcento(Logradouro, 60))
            .WriteElementString("nro", Numero)
            If Complemento <> "" Then
                .WriteElementString("xCpl", TiraAcento(Complemento, 60))
            End If
            .WriteElementString("xBairro", TiraAcento(Bairro, 60))
            ' cMun passes through SoNumero, and UF below is cut to two characters, as in emit.
            .WriteElementString("cMun", SoNumero(CodMunicipio))
            .WriteElementString("xMun", TiraAcento(Municipio, 60))
            .WriteElementString("UF", Mid(UF, 1, 2))
            ' Unlike emit, CEP is compared untrimmed here, and fone is left out entirely when
            ' Telefone is empty.
            If CEP <> "" Then
                .WriteElementString("CEP", SoNumero(CEP))
            End If
            If CodPais <> "" Then
                .WriteElementString("cPais", CodPais)
            End If
            If NomePais <> "" Then
                .WriteElementString("xPais", NomePais)
            End If
            If Telefone <> "" Then
                .WriteElementString("fone", SoNumero(Telefone))
            End If
            .WriteEndElement()
            'Para CNPJ a IE é informada; para CPF é gravada em branco.
            If Len(CNPJCPF) > 11 Then
                If IE <> "ISENTO" Then
                    IE = SoNumero(IE)
                End If
                .WriteElementString("IE", IE)
            Else
                .WriteElementString("IE", "")
            End If
            ' ISUF and email are written exactly as passed and only when non-empty.
            If Suframa <> "" Then
                .WriteElementString("ISUF", Suframa)
            End If
            If Email <> "" Then
                .WriteElementString("email", Email)
            End If

            ' Closes dest. Nothing opened in this method stays open.
            .WriteEndElement()
        End With

    End Function
    ''' <summary>
    ''' Writes "retirada". The document always goes under CNPJ here, even with 11 digits, unlike
    ''' Alsalia_Entrega.
    ''' </summary>
    Public Function Alsalia_Retirada(Optional ByVal CNPJ As String = "", _
                                   Optional ByVal Logradouro As String = "", _
                                   Optional ByVal Numero As String = "", _
                                   Optional ByVal Complemento As String = "", _
                                   Optional ByVal Bairro As String = "", _
                                   Optional ByVal CodMunicipio As String = "", _
                                    Optional ByVal Municipio As String = "", _
                                    Optional ByVal UF As String = "") As Boolean Implements NFeXML.Alsalia_Retirada

        'Todas as seções inicializam como resultado Falso.
        Dim Resultado As Boolean = False

        'Verifica se as informações necessárias estão configuradas da forma correta.

        'CNPJ da retirada
        If Trim(CNPJ) = "" Then MsgBox("O campo 'CÓDIGO DO CNPJ' do endereço de retirada, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        ' The cleaned value feeds both CNPJ_CPF and the CNPJ element. A failed check only warns.
        CNPJ = SoNumero(CNPJ)

        'Chama rotina para validar CNPJ da retirada
        If CNPJ_CPF(CNPJ) = False Then
            MsgBox("O CNPJ/CPF INVÁLIDO do endereço de retirada está incorreto, não será possível prosseguir.", vbCritical, "TalroLio")
        End If
        'Obriga a informar nome do logradouro da retirada
        If Trim(Logradouro) = "" Then MsgBox("O campo 'LOGRADOURO' do endereço de retirada, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Sem número do logradouro usa S/N
        If Trim(Numero) = "" Then Numero = "S/N"
        'Obriga a informar o bairro da retirada
        If Trim(Bairro) = "" Then MsgBox("O campo 'BAIRRO' do endereço de retirada, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar o código do Municipio da retirada
        If Trim(CodMunicipio) = "" Then MsgBox("O campo 'CÓDIGO DO MUNICÍPIO' do endereço de retirada, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar nome do Municipio da retirada
        If Trim(Municipio) = "" Then MsgBox("O campo 'NOME DO MUNICÍPIO' do endereço de retirada, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar o UF da retirada
        If Trim(UF) = "" Then MsgBox("O campo 'SIGLA DO UF' do endereço de retirada, deverá ser informado de forma correta. ", vbCritical, "TalroLio")


        With TextoXML
            .WriteStartElement("retirada")
            .WriteElementString("CNPJ", CNPJ)
            .WriteElementString("xLgr", TiraAcento(Logradouro, 60))
            ' nro also passes through TiraAcento with length 60, and that includes the "S/N"
            ' default set above.
            .WriteElementString("nro", TiraAcento(Numero, 60))
            If Complemento <> "" Then
                .WriteElementString("xCpl", TiraAcento(Complemento, 60))
            End If
            .WriteElementString("xBairro", TiraAcento(Bairro, 60))
            .WriteElementString("cMun", SoNumero(CodMunicipio))
            .WriteElementString("xMun", TiraAcento(Municipio, 60))
            ' UF is written as passed, without the two-character cut that emit and dest apply.
            .WriteElementString("UF", UF)
            .WriteEndElement()
        End With


    End Function

    ''' <summary>
    ''' Writes "entrega". Same checks as Alsalia_Retirada, but an identifier of 11 digits or fewer
    ''' is written as CPF.
    ''' </summary>
    Public Function Alsalia_Entrega(Optional ByVal CNPJ As String = "", _
                                   Optional ByVal Logradouro As String = "", _
                                   Optional ByVal Numero As String = "", _
                                   Optional ByVal Complemento As String = "", _
                                   Optional ByVal Bairro As String = "", _
                                   Optional ByVal CodMunicipio As String = "", _
                                    Optional ByVal Municipio As String = "", _
                                    Optional ByVal UF As String = "") As Boolean Implements NFeXML.Alsalia_Entrega

        'Todas as seções inicializam como resultado Falso.
        Dim Resultado As Boolean = False

        'Verifica se as informações necessárias estão configuradas da forma correta.

        'CNPJ do local de entrega
        If Trim(CNPJ) = "" Then MsgBox("O campo 'CÓDIGO DO CNPJ' do endereço de entrega, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        ' The cleaned value is what both the validation and the CNPJ/CPF choice below look at.
        CNPJ = SoNumero(CNPJ)

        'Chama rotina para validar CNPJ do local de entrega
        If CNPJ_CPF(CNPJ) = False Then
            MsgBox("O CNPJ/CPF INVÁLIDO do endereço de entrega está incorreto, não será possível prosseguir.", vbCritical, "TalroLio")
        End If
        'Obriga a informar nome do logradouro da entrega
        If Trim(Logradouro) = "" Then MsgBox("O campo 'LOGRADOURO' do endereço de entrega, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Sem número do logradouro usa S/N
        If Trim(Numero) = "" Then Numero = "S/N"
        'Obriga a informar o bairro da entrega
        If Trim(Bairro) = "" Then MsgBox("O campo 'BAIRRO' do endereço de entrega, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar o código do Municipio da entrega
        If Trim(CodMunicipio) = "" Then MsgBox("O campo 'CÓDIGO DO MUNICÍPIO' do endereço de entrega, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar nome do Municipio da entrega
        If Trim(Municipio) = "" Then MsgBox("O campo 'NOME DO MUNICÍPIO' do endereço de entrega, deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        'Obriga a informar o UF da entrega
        If Trim(UF) = "" Then MsgBox("O campo 'SIGLA DO UF' do endereço de entrega, deverá ser informado de forma correta. ", vbCritical, "TalroLio")

        With TextoXML
            .WriteStartElement("entrega")
            ' More than 11 characters after cleaning selects CNPJ: a 14-digit value becomes CNPJ
            ' and an 11-digit value becomes CPF.
            If Len(CNPJ) > 11 Then
                .WriteElementString("CNPJ", CNPJ)
            Else
                .WriteElementString("CPF", CNPJ)
            End If
            .WriteElementString("xLgr", TiraAcento(Logradouro, 60))
            .WriteElementString("nro", TiraAcento(Numero, 60))
            If Complemento <> "" Then
                .WriteElementString("xCpl", TiraAcento(Complemento, 60))
            End If
            .WriteElementString("xBairro", TiraAcento(Bairro, 60))
            .WriteElementString("cMun", SoNumero(CodMunicipio))
            .WriteElementString("xMun", TiraAcento(Municipio, 60))
            ' UF is written as passed, as in Alsalia_Retirada.
            .WriteElementString("UF", UF)
            .WriteEndElement()
        End With

    End Function
    ''' <summary>
    ''' Opens "det" and "prod" and leaves both open. Item groups (DI, veicProd, med, arma, comb)
    ''' must come next, inside prod. Then Alsalia_ProdutoFIM closes prod, Alsalia_ImpostoAbre opens
    ''' imposto inside det, and Alsalia_ImpostoFecha closes imposto and det. One det per item, with
    ''' nItem taken from NumItem.
    ''' </summary>
    Public Function Alsalia_Produto(Optional ByVal NumItem As String = "", Optional ByVal CodProduto As String = "", _
                           Optional ByVal cEAN As String = "", Optional ByVal Descricao As String = "", _
                           Optional ByVal NCM As String = "", Optional ByVal EXTIPI As String = "", _
                           Optional ByVal CFOP As Integer = 0, Optional ByVal uCom As String = "", _
                           Optional ByVal qCom As Double = 0.0, Optional ByVal vUnCom As Double = 0.0, _
                           Optional ByVal vProd As Double = 0.0, Optional ByVal cEANTrib As String = "", _
                           Optional ByVal uTrib As String = "", Optional ByVal qTrib As Double = 0.0, _
                           Optional ByVal vUnTrib As Double = 0.0, Optional ByVal vFrete As Double = 0.0, Optional ByVal vSeg As Double = 0.0, _
                           Optional ByVal VDesconto As Double = 0.0, Optional ByVal vOutro As Double = 0.0, _
                           Optional ByVal indTotal As Integer = 1, Optional ByVal NumPedido As String = "", _
                           Optional ByVal NumItemPedido As String = "") As Boolean Implements NFeXML.Alsalia_Produto

        ' Any exception in the block ends up as a False result. Elements the writer already
        ' received stay in it, so det and prod may be left open.
        Try
            'Todas as seções inicializam como resultado Falso.
            Alsalia_Produto = False

            'Verifica se as informações necessárias estão configuradas da forma correta.
            If Trim(CodProduto) = "" Then MsgBox("O campo 'CÓDIGO DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            If Trim(Descricao) = "" Then MsgBox("O campo 'DESCRIÇÃO DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            If Trim(NCM) = "" Then MsgBox("O campo NCM do produto: " & vbCr & vbCr & Descricao & ", deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            If Trim(CFOP) = "" Then MsgBox("O campo CFOP DO PRODUTO/SERVIÇO do produto: " & vbCr & vbCr & Descricao & ", deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            If Trim(uCom) = "" Then MsgBox("O campo UNIDADE Comercial DO PRODUTO/SERVIÇO do produto: " & vbCr & vbCr & Descricao & ", deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            If IsNumeric(qTrib) = False Then MsgBox("O campo 'Quantidade Tributavel', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            If IsNumeric(qCom) = False Then MsgBox("O campo 'QUANTIDADE Comercial DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            If IsNumeric(vUnCom) = False Then MsgBox("O campo 'VALOR UNITÁRIO Comercial DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            If IsNumeric(vProd) = False Then MsgBox("O campo 'VALOR TOTAL Comercial DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            If Trim(uTrib) = "" Then MsgBox("O campo 'UNIDADE Tributável DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
            If IsNumeric(vUnTrib) = False Then MsgBox("O campo 'VALOR UNITÁRIO Tributável DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", vbCritical, "TalroLio")


            With TextoXML
                ' The nItem attribute is NumItem exactly as passed. The empty default gives
                ' nItem="".
                .WriteStartElement("det")
                .WriteAttributeString("nItem", NumItem)
                .WriteStartElement("prod")
                .WriteElementString("cProd", TiraAcento(CodProduto, 60))
                .WriteElementString("cEAN", TiraAcento(cEAN, 14))
                ' The description is trimmed after TiraAcento, so a leading or trailing space in
                ' the result is removed.
                .WriteElementString("xProd", Trim(TiraAcento(Descricao, 120)))
                If NCM <> "" Then
                    .WriteElementString("NCM", TiraAcento(NCM, 8))
                End If
                If EXTIPI <> "" Then
                    .WriteElementString("EX_TIPI", TiraAcento(EXTIPI, 3))
                End If
                ' CFOP is an Integer converted implicitly, so the default 0 is written as "0".
                .WriteElementString("CFOP", CFOP)
                .WriteElementString("uCom", TiraAcento(uCom, 6))
                ' Numbers use the en-US culture so the decimal separator is a dot on any machine.
                ' Example: qCom 2.5 with F4 gives "2.5000", vUnCom 3.3 with F10 gives
                ' "3.3000000000", and vProd with F2 gives two decimals.
                .WriteElementString("qCom", _
                (qCom.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
                .WriteElementString("vUnCom", _
                (vUnCom.ToString("F10", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
                .WriteElementString("vProd", _
                vProd.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                .WriteElementString("cEANTrib", TiraAcento(cEANTrib, 14))
                .WriteElementString("uTrib", TiraAcento(uTrib, 6))
                .WriteElementString("qTrib", _
                    (qTrib.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
                .WriteElementString("vUnTrib", _
                    (vUnTrib.ToString("F10", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
                ' vFrete, vSeg, vDesc and vOutro each appear only when strictly positive, so zero
                ' or negative amounts leave their elements out.
                If vFrete > 0.0 Then
                    .WriteElementString("vFrete", _
                        vFrete.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                End If
                If vSeg > 0.0 Then
                    .WriteElementString("vSeg", vSeg.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                End If
                If VDesconto > 0.0 Then
                    .WriteElementString("vDesc", _
                        VDesconto.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                End If
                If vOutro > 0.0 Then
                    .WriteElementString("vOutro", _
                        vOutro.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                End If
                ' indTot is the Integer indTotal converted implicitly, "1" by default.
                .WriteElementString("indTot", indTotal)
                If NumPedido <> "" Then
                    ' xPed is cut to 15 characters and nItemPed to 6.
                    .WriteElementString("xPed", Mid(NumPedido, 1, 15))
                End If
                If NumItemPedido <> "" Then
                    .WriteElementString("nItemPed", Mid(NumItemPedido, 1, 6))
                End If
            End With

            ' Reached only after every element above is written. prod and det stay open on
            ' purpose.
            Alsalia_Produto = True
        Catch ex As Exception
            Alsalia_Produto = False
        End Try

    End Function

    ''' <summary>
    ''' Opens "DI" inside the open "prod" and does not close it. The following
    ''' Alsalia_AdicaoImportacao calls write their "adi" children into it.
    ''' </summary>
    Public Function Alsalia_Importacao(ByVal nDi As String, ByVal dDi As Date, ByVal xLocDesemb As String, ByVal UFDesemb As String, ByVal dDesemb As Date, Optional ByVal cExportador As String = "") As Boolean Implements NFeXML.Alsalia_Importacao
        'Importação
        Dim Resultado As Boolean = False

        'Verifica se as informações necessárias estão configuradas da forma correta.

        If Trim(nDi) = "" Then MsgBox("O campo 'Número do Documento de Importação DI / DSI / DA (DI/DSI/DA)', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(dDi) = "" Then MsgBox("O campo 'Data de Registro da DI/DSI/DA', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(xLocDesemb) = "" Then MsgBox("O campo 'Local de desembarque da DI/DSI/DA', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(UFDesemb) = "" Then MsgBox("O campo 'Sigla da UF onde ocorreu o Desembaraço Aduaneiro', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(dDesemb) = "" Then MsgBox("O campo 'Data do Desembaraço Aduaneiro', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(cExportador) = "" Then MsgBox("O campo 'Código do exportador', deverá ser informado de forma correta. ", vbCritical, "TalroLio")

        'Transcrição dos dados
        With TextoXML
            ' The dates are written as yyyy-MM-dd and the text fields exactly as passed. A blank
            ' cExportador warns above but is still written as an empty element.
            .WriteStartElement("DI")
            .WriteElementString("nDI", nDi)
            .WriteElementString("dDI", Format(dDi, "yyyy-MM-dd"))
            .WriteElementString("xLocDesemb", xLocDesemb)
            .WriteElementString("UFDesemb", UFDesemb)
            .WriteElementString("dDesemb", Format(dDesemb, "yyyy-MM-dd"))
            .WriteElementString("cExportador", cExportador)

        End With

    End Function
    ''' <summary>
    ''' Writes one adi inside the DI left open by Alsalia_Importacao. Example sequence:
    ''' Alsalia_Importacao, then adi calls with FimTag False, False and finally True. nAdicao and
    ''' nSeqAdic are Integers passed through SoNumero, so the 0 defaults produce "0". vDescDI
    ''' appears only when positive, formatted with two decimals.
    ''' </summary>
    Public Function Alsalia_AdicaoImportacao(Optional ByVal nAdicao As Integer = 0, Optional ByVal nSeqAdic As Integer = 0, Optional ByVal cFabricante As String = "", Optional ByVal vDescDI As Double = 0.0, Optional ByVal FimTag As Boolean = True) As Boolean Implements NFeXML.Alsalia_AdicaoImportacao
        If Trim(nAdicao) = "" Then MsgBox("O campo 'Numero da adição', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(nSeqAdic) = "" Then MsgBox("O campo 'Numero seqüencial do item dentro da adição', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(nSeqAdic) = "" Then MsgBox("O campo 'Numero seqüencial do item dentro da adição', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If IsNumeric(vDescDI) = False Then MsgBox("O campo 'Valor do desconto do item dentro da adição', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        With TextoXML
            .WriteStartElement("adi")
            .WriteElementString("nAdicao", SoNumero(nAdicao))
            .WriteElementString("nSeqAdic", SoNumero(nSeqAdic))
            .WriteElementString("cFabricante", TiraAcento(cFabricante, 60))
            If vDescDI > 0.0 Then
                .WriteElementString("vDescDI", vDescDI.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            End If
            .WriteEndElement()
            ' With FimTag True this closes one more open element: the "DI" above the adi. Pass
            ' False for every adição except the one meant to end the import group.
            If FimTag Then
                .WriteEndElement()
            End If
        End With
        'Não existe resultado aqui, logo o sistema informa que o objeto não retornou valor.
    End Function
    ''' <summary>
    ''' Writes veicProd with every field exactly as passed. Each blank field warns, but the element
    ''' is still written empty. RENAVAM is the only field left out when blank.
    ''' </summary>
    Public Function Alsalia_Veiculo(Optional ByVal TipoOP As String = "", Optional ByVal Chassi As String = "", _
                           Optional ByVal Cor As String = "", Optional ByVal Descricao As String = "", _
                           Optional ByVal Potencia As String = "", Optional ByVal CM3 As String = "", _
                           Optional ByVal PesoLiquido As String = "", Optional ByVal PesoBruto As String = "", _
                           Optional ByVal Serial As String = "", Optional ByVal TPCombustivel As String = "", _
                           Optional ByVal NumMotor As String = "", Optional ByVal CMKG As String = "", Optional ByVal Distancia As String = "", _
                           Optional ByVal RENAVAM As String = "", Optional ByVal AnoModelo As String = "", Optional ByVal AnoFabricacao As String = "", _
                           Optional ByVal TpPintura As String = "", Optional ByVal TpVeiculo As String = "", Optional ByVal EspVeiculo As String = "", _
                           Optional ByVal Vin As String = "", Optional ByVal CondicaoVeiculo As String = "", Optional ByVal CodigoMarca As String = "") As Boolean Implements NFeXML.Alsalia_Veiculo
        Dim Resultado As Boolean = False

        If Trim(TipoOP) = "" Then MsgBox("O campo 'Tipo da operação', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(Chassi) = "" Then MsgBox("O campo 'Chassi do veículo', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(Cor) = "" Then MsgBox("O campo 'Cor', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(Descricao) = "" Then MsgBox("O campo 'Descrição da Cor', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(Potencia) = "" Then MsgBox("O campo 'Potência Motor', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(CM3) = "" Then MsgBox("O campo 'CM3 (Potência)', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(PesoLiquido) = "" Then MsgBox("O campo 'Peso Líquido', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(PesoBruto) = "" Then MsgBox("O campo 'Peso Bruto', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(Serial) = "" Then MsgBox("O campo 'Serial (série)', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(TPCombustivel) = "" Then MsgBox("O campo 'Tipo de combustível', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(NumMotor) = "" Then MsgBox("O campo 'Número de Motor', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(CMKG) = "" Then MsgBox("O campo 'CMKG', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(Distancia) = "" Then MsgBox("O campo 'Distância entre eixos', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(AnoModelo) = "" Then MsgBox("O campo 'Ano Modelo', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(AnoFabricacao) = "" Then MsgBox("O campo 'Ano Fabricacao', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(TpPintura) = "" Then MsgBox("O campo 'Tipo Pintura', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(TpVeiculo) = "" Then MsgBox("O campo 'Tipo de Veículo', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(EspVeiculo) = "" Then MsgBox("O campo 'Espécie de Veículo', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(Vin) = "" Then MsgBox("O campo 'Condição do VIN', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(CondicaoVeiculo) = "" Then MsgBox("O campo 'Condição do Veículo', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(CodigoMarca) = "" Then MsgBox("O campo 'Codigo Marca', deverá ser informado de forma correta. ", vbCritical, "TalroLio")

        With TextoXML
            .WriteStartElement("veicProd")
            .WriteElementString("tpOP", TipoOP)
            .WriteElementString("Chassi", Chassi)
            .WriteElementString("cCor", Cor)
            .WriteElementString("xCor", Descricao)
            .WriteElementString("pot", Potencia)
            .WriteElementString("CM3", CM3)
            .WriteElementString("pesoL", PesoLiquido)
            .WriteElementString("pesoB", PesoBruto)
            .WriteElementString("nSerie", Serial)
            .WriteElementString("tpComb", TPCombustivel)
            .WriteElementString("nMotor", NumMotor)
            .WriteElementString("CMKG", CMKG)
            .WriteElementString("dist", Distancia)
            ' RENAVAM is trimmed before its test, so a value of only spaces leaves the element
            ' out.
            If Trim(RENAVAM) <> "" Then
                .WriteElementString("RENAVAM", RENAVAM)
            End If
            .WriteElementString("anoMod", AnoModelo)
            .WriteElementString("anoFab", AnoFabricacao)
            .WriteElementString("tpPint", TpPintura)
            .WriteElementString("tpVeic", TpVeiculo)
            .WriteElementString("espVeic", EspVeiculo)
            .WriteElementString("VIN", Vin)
            .WriteElementString("condVeic", CondicaoVeiculo)
            .WriteElementString("cMod", CodigoMarca)
            .WriteEndElement()
        End With

    End Function
    ''' <summary>
    ''' All five values are strings written unchanged. The dates and the price must already be in
    ''' the text form wanted in the file, since nothing here formats them the way the Double
    ''' parameters elsewhere are formatted.
    ''' </summary>
    Public Function Alsalia_Medicamento(Optional ByVal nLote As String = "", _
                           Optional ByVal qLote As String = "", Optional ByVal dFab As String = "", _
                           Optional ByVal dVal As String = "", Optional ByVal vPMC As String = "") As Boolean Implements NFeXML.Alsalia_Medicamento

        Dim Resultado As Boolean = False

        If Trim(nLote) = "" Then MsgBox("O campo 'Número do Lote do medicamento', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(qLote) = "" Then MsgBox("O campo 'Quantidade de produto no Lote do medicamento', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(dFab) = "" Then MsgBox("O campo 'Data de fabricação', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(dVal) = "" Then MsgBox("O campo 'Data de Validade', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(vPMC) = "" Then MsgBox("O campo 'Preço máximo consumidor', deverá ser informado de forma correta. ", vbCritical, "TalroLio")

        With TextoXML
            .WriteStartElement("med")
            .WriteElementString("nLote", nLote)
            .WriteElementString("qLote", qLote)
            .WriteElementString("dFab", dFab)
            .WriteElementString("dVal", dVal)
            .WriteElementString("vPMC", vPMC)
            .WriteEndElement()
        End With

    End Function
    ''' <summary>
    ''' Writes arma with the four strings as passed. Blank values only warn and still produce empty
    ''' elements.
    ''' </summary>
    Public Function Alsalia_Armamento(Optional ByVal tpArma As String = "", _
                           Optional ByVal nSerie As String = "", Optional ByVal nCano As String = "", _
                           Optional ByVal descr As String = "") As Boolean Implements NFeXML.Alsalia_Armamento
        Dim Resultado As Boolean = False
        If Trim(tpArma) = "" Then MsgBox("O campo 'Indicador do tipo de arma de fogo', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(nSerie) = "" Then MsgBox("O campo 'Número de série da arma', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(nCano) = "" Then MsgBox("O campo 'Número de série do cano', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(descr) = "" Then MsgBox("O campo 'Descrição completa da arma', deverá ser informado de forma correta. ", vbCritical, "TalroLio")

        With TextoXML
            .WriteStartElement("arma")
            .WriteElementString("tpArma", tpArma)
            .WriteElementString("nSerie", nSerie)
            .WriteElementString("nCano", nCano)
            .WriteElementString("descr", descr)
            .WriteEndElement()
        End With

    End Function
    ''' <summary>
    ''' Writes comb with cProdANP always present and each other element only when it has a value.
    ''' The optional CIDE subgroup is handled below.
    ''' </summary>
    Public Function Alsalia_Combustivel(Optional ByVal CodigoANP As String = "", _
                              Optional ByVal CodAutorizacao As String = "", _
                              Optional ByVal QdeTemperatura As Double = 0, _
                              Optional ByVal UFConsumo As String = "", _
                              Optional ByVal BcCIDE As Double = 0.0, _
                              Optional ByVal AliquotaCIDE As Double = 0.0, _
                              Optional ByVal ValorCIDE As Double = 0.0) As Boolean Implements NFeXML.Alsalia_Combustivel
        Dim Resultado As Boolean = False

        'Todas as seções inicializam como resultado Falso.

        'Verifica se as informações necessárias estão configuradas da forma correta.

        If Trim(CodigoANP) = "" Then MsgBox("O campo 'Código de produto da ANP', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(UFConsumo) = "" Then MsgBox("O campo 'Sigla da UF de consumo', deverá ser informado de forma correta. ", vbCritical, "TalroLio")

        'Combustíveis utiliza cProdANP divergente dos demais
        With TextoXML
            .WriteStartElement("comb")
            .WriteElementString("cProdANP", CodigoANP)
            If CodAutorizacao <> "" Then
                .WriteElementString("CODIF", CodAutorizacao)
            End If
            ' qTemp appears only when positive, with four decimals: 1.5 becomes "1.5000".
            If QdeTemperatura > 0.0 Then
                .WriteElementString("qTemp", _
                    QdeTemperatura.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            End If
            If UFConsumo <> "" Then
                .WriteElementString("UFCons", UFConsumo)
            End If
            ' CIDE exists only when ValorCIDE is positive. Inside it, qBCProd and vAliqProd each
            ' need their own positive value. Example: BcCIDE 0, AliquotaCIDE 0 and ValorCIDE 1.5
            ' give a CIDE holding only vCIDE "1.50".
            If ValorCIDE > 0.0 Then
                .WriteStartElement("CIDE")
                If BcCIDE > 0.0 Then
                    .WriteElementString("qBCProd", _
                        BcCIDE.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                End If
                If AliquotaCIDE > 0.0 Then
                    .WriteElementString("vAliqProd", _
                        AliquotaCIDE.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                End If
                If ValorCIDE > 0.0 Then
                    .WriteElementString("vCIDE", _
                        ValorCIDE.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                End If
                .WriteEndElement()
            End If
            ' Closes comb. The group sits inside prod only if this is called between
            ' Alsalia_Produto and Alsalia_ProdutoFIM.
            .WriteEndElement()
        End With

    End Function
    ''' <summary>
    ''' Closes exactly one element, the "prod" opened by Alsalia_Produto, so that "imposto" can be
    ''' opened as its sibling inside "det".
    ''' </summary>
    Public Function Alsalia_ProdutoFIM() As Boolean Implements NFeXML.Alsalia_ProdutoFIM
        'Foi colocado esta seção para escrita do final citado nas Notas Técnicas de 2010/005 item 2.3
        TextoXML.WriteEndElement()
    End Function

    ''' <summary>
    ''' Opens the ICMS wrapper, writes the one child chosen by an exact string match on CST, and
    ''' closes the wrapper. With CST "90", Parte picks ICMSPart instead of ICMS90. The three-digit
    ''' codes go under a CSOSN element instead of CST. The result is the initial False on every
    ''' path.
    ''' </summary>
    Public Function Alsalia_ICMS(ByVal modBC As String, ByVal orig As Integer, _
                      ByVal CST As String, ByVal vBC As Double, _
                      Optional ByVal pICMS As Double = 0.0, _
                      Optional ByVal VICMS As Double = 0.0, _
                      Optional ByVal pMVAST As Double = 0.0, _
                      Optional ByVal vICMSST As Double = 0.0, _
                      Optional ByVal pRedBC As Double = 0.0, _
                      Optional ByVal vBCST As Double = 0.0, _
                      Optional ByVal vBCSTRet As Double = 0.0, _
                      Optional ByVal vICMSSTRet As Double = 0.0, _
                      Optional ByVal pICMSST As Double = 0.0, _
                      Optional ByVal pRedBCST As Double = 0.0, _
                      Optional ByVal modBCST As String = "", _
                      Optional ByVal MotivoDesoneracao As Integer = 0, _
                      Optional ByVal Parte As Boolean = False, _
                      Optional ByVal vCredICMSSN As Double = 0.0, _
                      Optional ByVal pCredSN As Double = 0.0, _
                      Optional ByVal pBCOp As Double = 0.0, _
                      Optional ByVal UFST As String = "") As Boolean Implements NFeXML.Alsalia_ICMS

        Dim Resultado As Boolean = False

        'Todas as seções inicializam como resultado Falso.

        'Verifica se as informações necessárias estão configuradas da forma correta.
        If IsNumeric(orig) = False Then MsgBox("O campo 'Origem da mercadoria', deverá ser informado de forma correta. ", vbCritical, "TalroLio")
        If Trim(CST) = "" Then MsgBox("O campo 'Tributação do ICMS/CST', deverá ser informado de forma correta. ", vbCritical, "TalroLio")


        'Início da seção de ICMS
        TextoXML.WriteStartElement("ICMS")
        'Seleção do código de situação tributária para inicializar a seção correta.
        If CST = "00" Then
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBC
            ' modBC -> 0=Margem Valor Agregado (%);
            ' 1=Pauta (Valor); 2=Preço Tabelado Máximo (valor);
            ' 3=Valor da Operação.
            ' --------------------------------------------------------
            If modBC = "" Then MsgBox("Erro na Modalidade ICMS. Informação OBRIGATORIA para CST 00", vbCritical, "TalroLio")

            TextoXML.WriteStartElement("ICMS00")
            ' orig is an Integer converted implicitly, so 0 is written as "0".
            TextoXML.WriteElementString("orig", orig) 'Origem da Mercadoria
            TextoXML.WriteElementString("CST", CST)   'CST do produto
            TextoXML.WriteElementString("modBC", modBC) 'Formula de calculo da aliquota ICMS
            ' Each amount has two decimals with a dot: vBC 100, pICMS 18 and VICMS 18 give
            ' "100.00", "18.00" and "18.00".
            TextoXML.WriteElementString("vBC", _
                  (vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("pICMS", _
                  (pICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("vICMS", _
                  (VICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteEndElement()
        ElseIf CST = "10" Then
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBC
            ' modBC -> 0=Margem Valor Agregado (%);
            ' 1=Pauta (Valor); 2=Preço Tabelado Máximo (valor);
            ' 3=Valor da Operação.
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBCST
            ' modBCST -> 0=Preço Tabelado ou Máximo Sugerido;
            ' 1=Lista Negativa (valor); 2=Lista Positiva (valor);
            ' 3=Lista Neutra (valor); 4=Margem Valor Agregado (%);
            ' 5=Pauta (valor).
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMS10")
            TextoXML.WriteElementString("orig", orig) 'Origem da Mercadoria
            TextoXML.WriteElementString("CST", CST)   'CST do produto
            TextoXML.WriteElementString("modBC", modBC) 'Formula de calculo
            TextoXML.WriteElementString("vBC", _
                  (vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("pICMS", _
                  (pICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("vICMS", (VICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            ' In ICMS10, modBCST is written even when empty, whereas ICMS90 leaves it out in that
            ' case.
            TextoXML.WriteElementString("modBCST", modBCST)
            ' pMVAST and pRedBCST appear only when positive. vBCST, pICMSST and vICMSST below are
            ' always written, as "0.00" when zero.
            If pMVAST > 0.0 Then
                TextoXML.WriteElementString("pMVAST", _
                    (pMVAST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBCST > 0.0 Then
                TextoXML.WriteElementString("pRedBCST", _
                    (pRedBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            TextoXML.WriteElementString("vBCST", _
                  (vBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("pICMSST", _
                  (pICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("vICMSST", _
                  (vICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteEndElement()
        ElseIf CST = "20" Then
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBC
            ' modBC -> 0=Margem Valor Agregado (%);
            ' 1=Pauta (Valor); 2=Preço Tabelado Máximo (valor);
            ' 3=Valor da Operação.
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMS20")
            TextoXML.WriteElementString("orig", orig) 'Origem da Mercadoria
            TextoXML.WriteElementString("CST", CST)   'CST do produto
            TextoXML.WriteElementString("modBC", modBC) 'Formula de calculo da aliquota ICMS
            ' In ICMS20, pRedBC is always written and comes before vBC, as "0.00" when zero.
            TextoXML.WriteElementString("pRedBC", _
                  (pRedBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("vBC", _
                  (vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("pICMS", _
                  (pICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("vICMS", _
                  (VICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteEndElement()
        ElseIf CST = "30" Then
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBCST
            ' modBCST -> 0=Preço Tabelado ou Máximo Sugerido;
            ' 1=Lista Negativa (valor); 2=Lista Positiva (valor);
            ' 3=Lista Neutra (valor); 4=Margem Valor Agregado (%);
            ' 5=Pauta (valor).
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMS30")
            TextoXML.WriteElementString("orig", orig) 'Origem da Mercadoria
            TextoXML.WriteElementString("CST", CST)   'CST do produto
            ' ICMS30 has no own-operation fields; it goes straight from CST to the substitution
            ' fields.
            TextoXML.WriteElementString("modBCST", modBCST)
            If pMVAST > 0.0 Then
                TextoXML.WriteElementString("pMVAST", _
                    (pMVAST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBCST > 0.0 Then
                TextoXML.WriteElementString("pRedBCST", _
                    (pRedBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            TextoXML.WriteElementString("vBCST", _
                  (vBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("pICMSST", _
                  (pICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("vICMSST", _
                  (vICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteEndElement()
        ElseIf CST = "40" Or CST = "41" Or CST = "50" Then 'Adicionado '41' na 3.01
            ' --------------------------------------------------------
            ' NENHUMA
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMS40")
            ' CSTs 40, 41 and 50 share the ICMS40 element, and the CST passed is written inside
            ' it.
            TextoXML.WriteElementString("orig", orig) 'Origem da Mercadoria
            TextoXML.WriteElementString("CST", CST)   'CST do produto
            ' Adicionado na version 3.02
            If VICMS > 0.0 Then
                TextoXML.WriteElementString("vICMS", _
                      (VICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            ' Adicionado na version 3.02
            If MotivoDesoneracao > 0.0 Then
                TextoXML.WriteElementString("motDesICMS", MotivoDesoneracao)
            End If
            TextoXML.WriteEndElement()
        ElseIf CST = "51" Then
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBC
            ' modBC -> 0=Margem Valor Agregado (%);
            ' 1=Pauta (Valor); 2=Preço Tabelado Máximo (valor);
            ' 3=Valor da Operação.
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMS51")
            TextoXML.WriteElementString("orig", orig) 'Origem da Mercadoria
            TextoXML.WriteElementString("CST", CST)   'CST do produto
            ' In ICMS51 every field after CST is optional: modBC when non-empty, the rest when
            ' positive. Example: CST "51" with all defaults gives only orig and CST.
            If modBC <> "" Then
                TextoXML.WriteElementString("modBC", modBC)
            End If
            If pRedBC > 0.0 Then
                TextoXML.WriteElementString("pRedBC", _
                    (pRedBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If vBC > 0.0 Then
                TextoXML.WriteElementString("vBC", _
                    (vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pICMS > 0.0 Then
                TextoXML.WriteElementString("pICMS", _
                      (pICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If VICMS > 0.0 Then
                TextoXML.WriteElementString("vICMS", _
                      (VICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            TextoXML.WriteEndElement()
        ElseIf CST = "60" Then
            ' --------------------------------------------------------
            ' NENHUMA
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMS60")
            TextoXML.WriteElementString("orig", orig) 'Origem da Mercadoria
            TextoXML.WriteElementString("CST", CST)   'CST do produto
            ' ICMS60 always holds both retained values, as "0.00" when they were not passed.
            TextoXML.WriteElementString("vBCSTRet", vBCSTRet.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("vICMSSTRet", vICMSSTRet.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteEndElement()
        ElseIf CST = "70" Then
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBC
            ' modBC -> 0=Margem Valor Agregado (%);
            ' 1=Pauta (Valor); 2=Preço Tabelado Máximo (valor);
            ' 3=Valor da Operação.
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBCST
            ' modBCST -> 0=Preço Tabelado ou Máximo Sugerido;
            ' 1=Lista Negativa (valor); 2=Lista Positiva (valor);
            ' 3=Lista Neutra (valor); 4=Margem Valor Agregado (%);
            ' 5=Pauta (valor).
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMS70")
            TextoXML.WriteElementString("orig", orig) 'Origem da Mercadoria
            TextoXML.WriteElementString("CST", CST)   'CST do produto
            ' ICMS70 writes modBC always and pRedBC only when positive. The substitution part then
            ' follows the same rules as ICMS10.
            TextoXML.WriteElementString("modBC", modBC)
            If pRedBC > 0.0 Then
                TextoXML.WriteElementString("pRedBC", _
                    (pRedBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            TextoXML.WriteElementString("vBC", _
                  (vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("pICMS", _
                  (pICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("vICMS", _
                  (VICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("modBCST", modBCST)
            If pMVAST > 0.0 Then
                TextoXML.WriteElementString("pMVAST", _
                    (pMVAST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBCST > 0.0 Then
                TextoXML.WriteElementString("pRedBCST", _
                    (pRedBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            TextoXML.WriteElementString("vBCST", _
                  (vBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("pICMSST", _
                  (pICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("vICMSST", _
                  (vICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteEndElement()
        ElseIf CST = "90" And Not Parte Then
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBC
            ' modBC -> 0=Margem Valor Agregado (%);
            ' 1=Pauta (Valor); 2=Preço Tabelado Máximo (valor);
            ' 3=Valor da Operação.
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBCST
            ' modBCST -> 0=Preço Tabelado ou Máximo Sugerido;
            ' 1=Lista Negativa (valor); 2=Lista Positiva (valor);
            ' 3=Lista Neutra (valor); 4=Margem Valor Agregado (%);
            ' 5=Pauta (valor).
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMS90")
            'Origem da Mercadoria
            TextoXML.WriteElementString("orig", orig)
            'CST do produto
            TextoXML.WriteElementString("CST", CST)
            ' ICMS90 writes each field only when it has a value, so zeros and empty strings leave
            ' their elements out.
            If modBC <> "" Then
                TextoXML.WriteElementString("modBC", modBC)
            End If
            If vBC > 0.0 Then
                TextoXML.WriteElementString("vBC", _
                    (vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBC > 0.0 Then
                TextoXML.WriteElementString("pRedBC", _
                    (pRedBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pICMS > 0.0 Then
                TextoXML.WriteElementString("pICMS", _
                      (pICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If VICMS > 0.0 Then
                TextoXML.WriteElementString("vICMS", _
                      (VICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If modBCST <> "" Then
                TextoXML.WriteElementString("modBCST", modBCST)
            End If
            If pMVAST > 0.0 Then
                TextoXML.WriteElementString("pMVAST", _
                    (pMVAST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBCST > 0.0 Then
                TextoXML.WriteElementString("pRedBCST", _
                    (pRedBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If vBCST > 0.0 Then
                TextoXML.WriteElementString("vBCST", _
                    (vBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pICMSST > 0.0 Then
                TextoXML.WriteElementString("pICMSST", _
                    (pICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If vICMSST > 0.0 Then
                TextoXML.WriteElementString("vICMSST", _
                    (vICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            TextoXML.WriteEndElement()
        ElseIf CST = "90" And Parte Then
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBC
            ' modBC -> 0=Margem Valor Agregado (%);
            ' 1=Pauta (Valor); 2=Preço Tabelado Máximo (valor);
            ' 3=Valor da Operação.
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBCST
            ' modBCST -> 0=Preço Tabelado ou Máximo Sugerido;
            ' 1=Lista Negativa (valor); 2=Lista Positiva (valor);
            ' 3=Lista Neutra (valor); 4=Margem Valor Agregado (%);
            ' 5=Pauta (valor).
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMSPart")
            'Origem da Mercadoria
            TextoXML.WriteElementString("orig", orig)
            'CST do produto
            TextoXML.WriteElementString("CST", CST)
            ' ICMSPart follows the optional-field rules of ICMS90 for the shared fields.
            If modBC <> "" Then
                TextoXML.WriteElementString("modBC", modBC)
            End If
            If vBC > 0.0 Then
                TextoXML.WriteElementString("vBC", _
                    (vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBC > 0.0 Then
                TextoXML.WriteElementString("pRedBC", _
                    (pRedBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pICMS > 0.0 Then
                TextoXML.WriteElementString("pICMS", _
                      (pICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If VICMS > 0.0 Then
                TextoXML.WriteElementString("vICMS", _
                      (VICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If modBCST <> "" Then
                TextoXML.WriteElementString("modBCST", modBCST)
            End If
            If pMVAST > 0.0 Then
                TextoXML.WriteElementString("pMVAST", _
                    (pMVAST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBCST > 0.0 Then
                TextoXML.WriteElementString("pRedBCST", _
                    (pRedBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If vBCST > 0.0 Then
                TextoXML.WriteElementString("vBCST", _
                    (vBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pICMSST > 0.0 Then
                TextoXML.WriteElementString("pICMSST", _
                    (pICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If vICMSST > 0.0 Then
                TextoXML.WriteElementString("vICMSST", _
                    (vICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            ' pBCOp and UFST are always written, so the defaults give "0.00" and an empty UFST
            ' element.
            TextoXML.WriteElementString("pBCOp", _
                (pBCOp.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("UFST", UFST)
            TextoXML.WriteEndElement()
        ElseIf CST = "101" Then ' Simples Nacional
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBC =  Não é validado
            ' modBC -> 0=Margem Valor Agregado (%);
            ' 1=Pauta (Valor); 2=Preço Tabelado Máximo (valor);
            ' 3=Valor da Operação.
            ' --------------------------------------------------------
            ' --------------------------------------------------------
            ' NENHUMA
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMSSN101")
            'Origem da Mercadoria
            TextoXML.WriteElementString("orig", orig)
            'Codigo compativel com Simples Nacional - passa código como se fosse CST
            TextoXML.WriteElementString("CSOSN", CST)
            'Percentual de credito do ICMS
            TextoXML.WriteElementString("pCredSN", pCredSN.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            'Valor de credito do ICMS
            TextoXML.WriteElementString("vCredICMSSN", vCredICMSSN.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            ' ICMSSN101 holds orig, CSOSN and both credit fields, and the credit fields are always
            ' present, as "0.00" when zero.
            TextoXML.WriteEndElement()
        ElseIf CST = "102" Or CST = "103" Or CST = "300" Or CST = "400" Then ' Simples Nacional
            ' --------------------------------------------------------
            ' NENHUMA
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMSSN102")
            'Origem da Mercadoria
            TextoXML.WriteElementString("orig", orig)
            'Codigo compativel com Simples Nacional - passa código como se fosse CST
            TextoXML.WriteElementString("CSOSN", CST)
            ' CSOSNs 102, 103, 300 and 400 share ICMSSN102, which holds only orig and CSOSN.
            TextoXML.WriteEndElement()
        ElseIf CST = "201" Then ' Simples Nacional
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBCST
            ' modBCST -> 0=Preço Tabelado ou Máximo Sugerido;
            ' 1=Lista Negativa (valor); 2=Lista Positiva (valor);
            ' 3=Lista Neutra (valor); 4=Margem Valor Agregado (%);
            ' 5=Pauta (valor).
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMSSN201")
            'Origem da Mercadoria
            TextoXML.WriteElementString("orig", orig)
            'Codigo compativel com Simples Nacional - passa código como se fosse CST
            TextoXML.WriteElementString("CSOSN", CST)
            ' ICMSSN201 writes modBCST always and pMVAST and pRedBCST only when positive. The
            ' three substitution amounts and both credit fields are always written.
            TextoXML.WriteElementString("modBCST", modBCST)
            If pMVAST > 0.0 Then
                TextoXML.WriteElementString("pMVAST", _
                    (pMVAST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBCST > 0.0 Then
                TextoXML.WriteElementString("pRedBCST", _
                    (pRedBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            TextoXML.WriteElementString("vBCST", _
                  (vBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("pICMSST", _
                  (pICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("vICMSST", _
                  (vICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            'Percentual de credito do ICMS
            TextoXML.WriteElementString("pCredSN", pCredSN.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            'Valor de credito do ICMS
            TextoXML.WriteElementString("vCredICMSSN", vCredICMSSN.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteEndElement()
        ElseIf CST = "202" Or CST = "203" Then ' Simples Nacional
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBCST
            ' modBCST -> 0=Preço Tabelado ou Máximo Sugerido;
            ' 1=Lista Negativa (valor); 2=Lista Positiva (valor);
            ' 3=Lista Neutra (valor); 4=Margem Valor Agregado (%);
            ' 5=Pauta (valor).
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMSSN202")
            'Origem da Mercadoria
            TextoXML.WriteElementString("orig", orig)
            'Codigo compativel com Simples Nacional - passa código como se fosse CST
            TextoXML.WriteElementString("CSOSN", CST)
            ' ICMSSN202 serves 202 and 203 with the same substitution part as ICMSSN201, but
            ' without the credit fields.
            TextoXML.WriteElementString("modBCST", modBCST)
            If pMVAST > 0.0 Then
                TextoXML.WriteElementString("pMVAST", _
                    (pMVAST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBCST > 0.0 Then
                TextoXML.WriteElementString("pRedBCST", _
                    (pRedBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            TextoXML.WriteElementString("vBCST", _
                  (vBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("pICMSST", _
                  (pICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteElementString("vICMSST", _
                  (vICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            TextoXML.WriteEndElement()
        ElseIf CST = "500" Then ' Simples Nacional
            ' --------------------------------------------------------
            ' NENHUMA
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMSSN500")
            'Origem da Mercadoria
            TextoXML.WriteElementString("orig", orig)
            'Codigo compativel com Simples Nacional - passa código como se fosse CST
            TextoXML.WriteElementString("CSOSN", CST)
            ' ICMSSN500 always holds both retained values, zero included.
            TextoXML.WriteElementString("vBCSTRet", vBCSTRet.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("vICMSSTRet", vICMSSTRet.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteEndElement()
        ElseIf CST = "900" Then ' Simples Nacional
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBC
            ' modBC -> 0=Margem Valor Agregado (%);
            ' 1=Pauta (Valor); 2=Preço Tabelado Máximo (valor);
            ' 3=Valor da Operação.
            ' --------------------------------------------------------
            ' "Tipo de CÁLCULO" modBCST
            ' modBCST -> 0=Preço Tabelado ou Máximo Sugerido;
            ' 1=Lista Negativa (valor); 2=Lista Positiva (valor);
            ' 3=Lista Neutra (valor); 4=Margem Valor Agregado (%);
            ' 5=Pauta (valor).
            ' --------------------------------------------------------
            TextoXML.WriteStartElement("ICMSSN900")
            'Origem da Mercadoria
            TextoXML.WriteElementString("orig", orig)
            'Codigo compativel com Simples Nacional - passa código como se fosse CST
            TextoXML.WriteElementString("CSOSN", CST)
            ' ICMSSN900 writes every field only when it has a value. Its credit fields are
            ' optional too, unlike in ICMSSN101 and ICMSSN201.
            If modBC <> "" Then
                TextoXML.WriteElementString("modBC", modBC)
            End If
            If vBC > 0.0 Then
                TextoXML.WriteElementString("vBC", _
                    (vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBC > 0.0 Then
                TextoXML.WriteElementString("pRedBC", _
                    (pRedBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pICMS > 0.0 Then
                TextoXML.WriteElementString("pICMS", _
                    (pICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If VICMS > 0.0 Then
                TextoXML.WriteElementString("vICMS", _
                    (VICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If modBCST <> "" Then
                TextoXML.WriteElementString("modBCST", modBCST)
            End If
            If pMVAST > 0.0 Then
                TextoXML.WriteElementString("pMVAST", _
                    (pMVAST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pRedBCST > 0.0 Then
                TextoXML.WriteElementString("pRedBCST", _
                    (pRedBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If vBCST > 0.0 Then
                TextoXML.WriteElementString("vBCST", _
                    (vBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If pICMSST > 0.0 Then
                TextoXML.WriteElementString("pICMSST", _
                    (pICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            If vICMSST > 0.0 Then
                TextoXML.WriteElementString("vICMSST", _
                    (vICMSST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))))
            End If
            'Percentual de credito do ICMS
            If pCredSN > 0.0 Then
                TextoXML.WriteElementString("pCredSN", pCredSN.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            End If
            'Valor de credito do ICMS
            If vCredICMSSN > 0.0 Then
                TextoXML.WriteElementString("vCredICMSSN", vCredICMSSN.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            End If
            TextoXML.WriteEndElement()
        Else

            ' An unmatched CST only raises the message. The wrapper opened above is still closed
            ' below, so the file gets an empty ICMS element.
            MsgBox("Erro ao informar a classe de situação tributária do ICMS. CST", vbCritical, "TalroLio")
        End If
        ' Closes the ICMS wrapper on every path. It only closes ICMS if each branch above has
        ' already closed its own child.
        TextoXML.WriteEndElement()
        Alsalia_ICMS = Resultado

    End Function
    ''' <summary>
    ''' Writes IPI with its header fields, then an IPITrib or IPINT child chosen by an exact match
    ''' on CST. Empty parameters are replaced by defaults before writing. An unmatched CST shows a
    ''' message and leaves IPI holding only the header fields.
    ''' </summary>
    Public Function Alsalia_IPI(Optional ByVal clEnq As String = "", _
                              Optional ByVal CNPJProd As String = "", _
                              Optional ByVal cSelo As String = "", _
                              Optional ByVal qSelo As String = "", _
                              Optional ByVal cEnq As String = "", _
                              Optional ByVal CST As String = "", _
                              Optional ByVal vBC As Double = 0.0, _
                              Optional ByVal pIPI As Double = 0.0, _
                              Optional ByVal VIPI As Double = 0.0, _
                              Optional ByVal vUnid As Double = 0.0, _
                              Optional ByVal qUnid As Double = 0.0, _
                              Optional ByVal IPIporAliquota As Boolean = False) _
                              As Boolean Implements NFeXML.Alsalia_IPI
        'Todas as seções inicializam como resultado Falso.
        Dim Resultado As Boolean = False

        'Se o opcional ficar vazio coloco padrão diferente para tags que não são opcionais.
        If clEnq = "" Then clEnq = "0"
        ' Worked defaults: with no arguments, clEnq becomes "0" and is written, CNPJProd and qSelo
        ' become "0" and are left out, and cEnq becomes "999" and is written.
        If qSelo = "" Then qSelo = "0"
        If CNPJProd = "" Then CNPJProd = "0"
        If cEnq = "" Then cEnq = "999"
        TextoXML.WriteStartElement("IPI")
        ' clEnq can no longer be empty at this point, so clEnq is always written.
        If clEnq <> "" Then
            TextoXML.WriteElementString("clEnq", clEnq)
        End If
        If CNPJProd <> "0" Then
            TextoXML.WriteElementString("CNPJProd", CNPJProd)
        End If
        ' cSelo is left out both when empty and when it is "0".
        If cSelo <> "" And cSelo <> "0" Then
            TextoXML.WriteElementString("cSelo", cSelo)
        End If
        If qSelo <> "0" Then
            TextoXML.WriteElementString("qSelo", qSelo)
        End If
        If cEnq <> "0" Then
            TextoXML.WriteElementString("cEnq", cEnq)
        End If
        ' CSTs 00, 49, 50 and 99 use IPITrib. IPIporAliquota True writes vBC and pIPI with two
        ' decimals; the False default writes qUnid and vUnid with four, so qUnid 10 and vUnid 0.5
        ' give "10.0000" and "0.5000". vIPI is written in both cases.
        If CST = "00" Or CST = "49" Or CST = "50" Or CST = "99" Then
            TextoXML.WriteStartElement("IPITrib")
            TextoXML.WriteElementString("CST", CST)
            If IPIporAliquota Then
                TextoXML.WriteElementString("vBC", vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                TextoXML.WriteElementString("pIPI", pIPI.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            Else
                TextoXML.WriteElementString("qUnid", qUnid.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                TextoXML.WriteElementString("vUnid", vUnid.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            End If
            TextoXML.WriteElementString("vIPI", VIPI.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteEndElement()
        ElseIf CST = "01" Or CST = "02" Or CST = "03" Or _
                CST = "04" Or CST = "51" Or CST = "52" Or _
                CST = "53" Or CST = "54" Or CST = "55" Then
            ' The listed exempt codes produce IPINT with only the CST.
            TextoXML.WriteStartElement("IPINT")
            TextoXML.WriteElementString("CST", CST)
            TextoXML.WriteEndElement()
        Else
            MsgBox("Erro ao informar a classe de situação tributária do IPI. CST", vbCritical, "TalroLio")
        End If
        ' Closes IPI on every path, including after the error message.
        TextoXML.WriteEndElement()
        Alsalia_IPI = Resultado

    End Function
    ''' <summary>
    ''' Writes II with all four amounts always present, each with two decimals, "0.00" when zero.
    ''' </summary>
    Public Function Alsalia_ImpImportacao(ByVal vBC As Double, _
                              ByVal VDespAdu As Double, _
                              ByVal VII As Double, _
                              ByVal VIOF As Double) As Boolean Implements NFeXML.Alsalia_ImpImportacao
        Dim Resultado As Boolean = False

        TextoXML.WriteStartElement("II")
        TextoXML.WriteElementString("vBC", vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vDespAdu", VDespAdu.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vII", VII.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vIOF", VIOF.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteEndElement()

    End Function
    ''' <summary>
    ''' Writes PIS with one of four subgroups chosen by an exact match on CSTPis. An empty or
    ''' unlisted code gives an empty PIS element and no message, unlike Alsalia_ICMS and
    ''' Alsalia_IPI.
    ''' </summary>
    Public Function Alsalia_PIS(Optional ByVal CSTPis As String = "", _
                              Optional ByVal vBCPis As Double = 0.0, _
                              Optional ByVal pPIS As Double = 0.0, _
                              Optional ByVal vPIS As Double = 0.0, _
                              Optional ByVal qBCProdPIS As Double = 0.0, _
                              Optional ByVal vAliqProdPIS As Double = 0.0 _
                             ) As Boolean Implements NFeXML.Alsalia_PIS

        Dim Resultado As Boolean = False


        TextoXML.WriteStartElement("PIS")
        '<PIS>
        '	<PISAliq>
        '		<CST>01</CST>
        '		<vBC></vBC>
        '		<pPIS></pPIS>
        '		<vPIS></vPIS>
        '	</PISAliq>
        '	<PISQtde>
        '		<CST></CST>
        '		<qBCProd></qBCProd>
        '		<vAliqProd></vAliqProd>
        '		<vPIS></vPIS>
        '	</PISQtde>
        '	<PISNT>
        '		<CST></CST>
        '	</PISNT>
        '	<PISOutr>
        '		<CST>99</CST>
        '		<vBC></vBC>
        '		<pPIS></pPIS>
        '		<vPIS></vPIS>
        '	</PISOutr>
        '</PIS>

        'GRUPO PIS - CRIAR SUBGRUPO - OPÇÕES - ESCOLHER 1 DOS 4

        'SUBGRUPO 1
        If CSTPis = "01" Or CSTPis = "02" Then
            ' CSTs 01 and 02 use the rate form: vBC and pPIS with two decimals, then vPIS.
            TextoXML.WriteStartElement("PISAliq")
            '01 - Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))
            'Em caso de Alíquota (multiplicação)
            TextoXML.WriteElementString("CST", CSTPis)
            TextoXML.WriteElementString("vBC", vBCPis.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("pPIS", pPIS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("vPIS", vPIS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteEndElement()


            'SUBGRUPO 2
        ElseIf CSTPis = "03" Then
            ' CST 03 uses the quantity form, with four decimals for the base and the per-unit
            ' rate: qBCProdPIS 1000 gives "1000.0000".
            TextoXML.WriteStartElement("PISQtde")
            '03 - Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)
            'Em caso de Alíquota em MOEDA (multiplicação)
            TextoXML.WriteElementString("CST", CSTPis)
            TextoXML.WriteElementString("qBCProd", qBCProdPIS.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("vAliqProd", vAliqProdPIS.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("vPIS", vPIS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteEndElement()


            'SUBGRUPO 3
        ElseIf CSTPis = "04" Or CSTPis = "06" Or CSTPis = "07" Or CSTPis = "08" Or CSTPis = "09" Then
            ' The listed non-taxed codes produce PISNT with only the CST.
            TextoXML.WriteStartElement("PISNT")
            'Não Tributável – “04” Operação Tributável (tributação monofásica (alíquota zero))
            'Não Tributável – “06” Operação Tributável (alíquota zero)
            'Não Tributável – “07” Operação Isenta da Contribuição
            'Não Tributável – “08” Operação Tributável (alíquota zero)
            'Não Tributável – “09” Operação Tributável (alíquota zero)
            TextoXML.WriteElementString("CST", CSTPis)
            TextoXML.WriteEndElement()

            'SUBGRUPO 4
        ElseIf CSTPis = "49" Or CSTPis = "50" Or CSTPis = "51" Or _
                CSTPis = "52" Or CSTPis = "53" Or CSTPis = "54" Or CSTPis = "55" Or _
                CSTPis = "56" Or CSTPis = "60" Or CSTPis = "61" Or CSTPis = "61" Or _
                CSTPis = "62" Or CSTPis = "63" Or CSTPis = "64" Or CSTPis = "65" Or _
                CSTPis = "66" Or CSTPis = "67" Or CSTPis = "70" Or CSTPis = "71" Or _
                CSTPis = "72" Or CSTPis = "73" Or CSTPis = "74" Or CSTPis = "75" Or _
                CSTPis = "98" Or CSTPis = "99" Then
            ' PISOutr always uses the rate form, vBC and pPIS. The quantity parameters are not
            ' written in this branch.
            TextoXML.WriteStartElement("PISOutr")
            'Outras Operações. Utilizado para PIS/PASEP de outras faturas ou de outros países quando compensado pela legislação local (importação)
            '49 Outras Operações de Saída
            '50 Operação com Direito a Crédito – Vinculada Exclusivamente a Receita Tributada no Mercado Interno
            '51 Operação com Direito a Crédito – Vinculada Exclusivamente a Receita Não Tributada no Mercado Interno
            '52 Operação com Direito a Crédito – Vinculada Exclusivamente a Receita de Exportação
            '53 Operação com Direito a Crédito – Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno
            '54 Operação com Direito a Crédito – Vinculada a Receitas Tributadas no Mercado Interno e de Exportação
            '55 Operação com Direito a Crédito – Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação
            '56 Operação com Direito a Crédito – Vinculada a Receitas Tributadas, Não-Tributadas no Mercado Interno, e de Exportação
            '60 Crédito Presumido – Operação de Aquisição Vinculada Exclusivamente a Receita Tributada no Mercado Interno
            '61 Crédito Presumido – Operação de Aquisição Vinculada Exclusivamente a Receita Não- Tributada no Mercado Interno
            '62 Crédito Presumido – Operação de Aquisição Vinculada Exclusivamente a Receita de Exportação
            '63 Crédito Presumido – Operação de Aquisição Vinculada a Receitas Tributadas e Não Tributadas no Mercado Interno
            '64 Crédito Presumido – Operação de Aquisição Vinculada a Receitas Tributadas no Mercado Interno e de Exportação
            '65 Crédito Presumido – Operação de Aquisição Vinculada a Receitas Não Tributadas no Mercado Interno e de Exportação
            '66 Crédito Presumido – Operação de Aquisição Vinculada a Receitas Tributadas, Não- Tributadas no Mercado Interno, e de Exportação
            '67 Crédito Presumido – Outras Operações
            '70 Operação de Aquisição sem Direito a Crédito
            '71 Operação de Aquisição com Isenção
            '72 Operação de Aquisição com Suspensão
            '73 Operação de Aquisição a Alíquota Zero
            '74 Operação de Aquisição sem Incidência da Contribuição
            '75 Operação de Aquisição por Substituição Tributária
            '98 Outras Operações de Entrada
            '99 Outras Operações
            TextoXML.WriteElementString("CST", CSTPis)
            TextoXML.WriteElementString("vBC", vBCPis.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("pPIS", pPIS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("vPIS", vPIS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteEndElement()

        End If
        'FIM DOS SUBGRUPOS DE PIS
        TextoXML.WriteEndElement()

    End Function
    ''' <summary>
    ''' Writes PISST with all five fields always present: amounts and rates with two decimals,
    ''' quantity base and per-unit rate with four.
    ''' </summary>
    Public Function Alsalia_PISST(ByVal vBC As Double, ByVal pPIS As Double, ByVal qBCProd As Double, ByVal vAliqProd As Double, ByVal vPIS As Double) As Boolean Implements NFeXML.Alsalia_PISST
        Dim Resultado As Boolean = False


        'ITEM 10 Grupo PISST (Imposto pelo Grande Destinatário)
        'Especificação de atribuição do destaque (omissão) ou não na NF-e da retenção do tributo para o Grande Destinatário.
        '<PISST>
        '		<vBC>0.00</vBC>
        '		<pPIS>0.00</pPIS>
        '		<qBCProd>0.00</qBCProd>
        '		<vAliqProd>0.00</vAliqProd>
        '		<vPIS>0.00</vPIS>
        '	</PISST>

        TextoXML.WriteStartElement("PISST")
        TextoXML.WriteElementString("vBC", vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("pPIS", pPIS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("qBCProd", qBCProd.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vAliqProd", vAliqProd.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vPIS", vPIS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteEndElement()

    End Function
    ''' <summary>
    ''' Writes "COFINS" and mirrors Alsalia_PIS: the same CST lists, the same four subgroups, and an
    ''' empty COFINS element for an unlisted code.
    ''' </summary>
    Public Function Alsalia_COFINS(ByVal CSTConfins As String, Optional ByVal vBCCofins As Double = 0.0, Optional ByVal PConfins As Double = 0.0, Optional ByVal VConfins As Double = 0.0, Optional ByVal qBCProd As Double = 0.0, Optional ByVal vAliqProd As Double = 0.0) As Boolean Implements NFeXML.Alsalia_COFINS
        Dim Resultado As Boolean = False

        'ITEM 11 Grupo COFINS (Contribuição para financiamento da seguridade social)
        'Grupo de valores do COFINS

        'SELECIONAR 1 DAS 4 OPÇÕES EXISTENTES

        TextoXML.WriteStartElement("COFINS")

        'OPÇÃO 1
        If CSTConfins = "01" Or CSTConfins = "02" Then
            ' COFINS amounts use two decimals and the quantity fields four, the same precision as
            ' in Alsalia_PIS.
            TextoXML.WriteStartElement("COFINSAliq")
            TextoXML.WriteElementString("CST", CSTConfins)
            TextoXML.WriteElementString("vBC", vBCCofins.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("pCOFINS", PConfins.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("vCOFINS", VConfins.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteEndElement()
            'OPÇÃO 2
        ElseIf CSTConfins = "03" Then
            ' COFINSQtde writes VConfins as its vCOFINS total, the same parameter used by the rate
            ' form.
            TextoXML.WriteStartElement("COFINSQtde")
            TextoXML.WriteElementString("CST", CSTConfins)
            TextoXML.WriteElementString("qBCProd", qBCProd.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("vAliqProd", vAliqProd.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("vCOFINS", VConfins.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteEndElement()
        ElseIf CSTConfins = "04" Or CSTConfins = "06" Or CSTConfins = "07" Or CSTConfins = "08" Or CSTConfins = "09" Then
            'OPÇÃO 3
            'COFINSNT
            TextoXML.WriteStartElement("COFINSNT")
            TextoXML.WriteElementString("CST", CSTConfins)
            TextoXML.WriteEndElement()
            'OPÇÃO 4
        ElseIf CSTConfins = "49" Or CSTConfins = "50" Or CSTConfins = "51" _
            Or CSTConfins = "52" Or CSTConfins = "53" Or CSTConfins = "54" Or CSTConfins = "55" _
            Or CSTConfins = "56" Or CSTConfins = "60" Or CSTConfins = "61" Or CSTConfins = "61" _
            Or CSTConfins = "62" Or CSTConfins = "63" Or CSTConfins = "64" Or CSTConfins = "65" _
            Or CSTConfins = "66" Or CSTConfins = "67" Or CSTConfins = "70" Or CSTConfins = "71" _
            Or CSTConfins = "72" Or CSTConfins = "73" Or CSTConfins = "74" Or CSTConfins = "75" _
            Or CSTConfins = "98" Or CSTConfins = "99" Then
            'COFINSOutr
            TextoXML.WriteStartElement("COFINSOutr")
            ' COFINSOutr uses the rate form with vBCCofins and PConfins. The quantity parameters
            ' are not written in this branch.
            TextoXML.WriteElementString("CST", CSTConfins)
            TextoXML.WriteElementString("vBC", vBCCofins.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("pCOFINS", PConfins.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteElementString("vCOFINS", VConfins.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            TextoXML.WriteEndElement()
        End If

        ' Closes COFINS on every path, including the empty case for an unlisted code.
        TextoXML.WriteEndElement()

    End Function
    ''' <summary>
    ''' Writes "COFINSST" with every field always present, like Alsalia_PISST.
    ''' </summary>
    Public Function Alsalia_COFINSST(ByVal vBC As Double, ByVal pCOFINS As Double, ByVal qBCProd As Double, ByVal vAliqProd As Double, ByVal vCOFINS As Double) As Boolean Implements NFeXML.Alsalia_COFINSST
        Dim Resultado As Boolean = False

        'Todas as seções inicializam como resultado Falso.


        'ITEM 12 Grupo COFINSST (Contribuição  para financiamento da seguridade social devida por substituição tributária)
        'Grupo de valores do COFINSST (Imposto pelo Grande Destinatário)
        'Especificação de atribuição do destaque (omissão) ou não na NF-e da retenção do tributo para o Grande Destinatário.
        '<COFINSST>
        '<vBC>0.00</vBC>
        '<pCOFINS>0.00</pCOFINS>
        '<qBCProd>0.00</qBCProd>
        '<vAliqProd>0.00</vAliqProd>
        '<vCOFINS>0.00</vCOFINS>
        '</COFINSST>

        TextoXML.WriteStartElement("COFINSST")
        ' The two quantity fields use four decimals and the three amounts two, so zero defaults
        ' give "0.0000" and "0.00".
        TextoXML.WriteElementString("vBC", vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("pCOFINS", pCOFINS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("qBCProd", qBCProd.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vAliqProd", vAliqProd.ToString("F4", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vCOFINS", vCOFINS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteEndElement()

    End Function

    ''' <summary>
    ''' Ends one item. Every tax group method closes its own element, so the first close here ends
    ''' imposto. infAdProd then lands inside det after imposto, and the second close ends the det
    ''' opened by Alsalia_Produto.
    ''' </summary>
    Public Function Alsalia_ImpostoFecha(Optional ByVal Adicional As String = "") As Boolean Implements NFeXML.Alsalia_ImpostoFecha
        With TextoXML
            .WriteEndElement()
            ' infAdProd is written only when Adicional is non-empty, passed through TiraAcento
            ' with length 500.
            If Adicional <> "" Then
                TextoXML.WriteElementString("infAdProd", TiraAcento(Adicional, 500))
            End If
            ' The second close ends det, so the next Alsalia_Produto call opens a new det beside
            ' this one.
            .WriteEndElement() 'Fecha TAG Imposto
            Exit Function
        End With
    End Function
    ''' <summary>
    ''' Writes ISSQN with all six elements always present: amounts with two decimals, codes exactly
    ''' as passed. It lands inside imposto only when called between Alsalia_ImpostoAbre and
    ''' Alsalia_ImpostoFecha. Always returns True.
    ''' </summary>
    Public Function Alsalia_ISSQN(Optional ByVal vBC As Double = 0.0, _
                             Optional ByVal vAliq As Double = 0.0, _
                             Optional ByVal vISSQN As Double = 0.0, _
                             Optional ByVal cMunFG As String = "", _
                             Optional ByVal cListServ As String = "", _
                             Optional ByVal cSitTrib As String = "") As Boolean Implements NFeXML.Alsalia_ISSQN
        With TextoXML
            .WriteStartElement("ISSQN")
            .WriteElementString("vBC", vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            .WriteElementString("vAliq", vAliq.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            .WriteElementString("vISSQN", vISSQN.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            .WriteElementString("cMunFG", cMunFG)
            .WriteElementString("cListServ", cListServ)
            .WriteElementString("cSitTrib", cSitTrib)
            .WriteEndElement()
        End With
        Return True
    End Function
    ''' <summary>
    ''' Writes total: ICMSTot with every amount always present, then ISSQNtot and retTrib only when
    ''' their amounts are positive. Call it after the last Alsalia_ImpostoFecha, so that total lands
    ''' beside the det elements inside infNFe.
    ''' </summary>
    Public Function Alsalia_Total(Optional ByVal vBC As Double = 0.0, _
                       Optional ByVal VICMS As Double = 0.0, _
                       Optional ByVal vBCST As Double = 0.0, _
                       Optional ByVal vST As Double = 0.0, _
                       Optional ByVal vProd As Double = 0.0, _
                       Optional ByVal vFrete As Double = 0.0, _
                       Optional ByVal vSeg As Double = 0.0, _
                       Optional ByVal VDesc As Double = 0.0, _
                       Optional ByVal VII As Double = 0.0, _
                       Optional ByVal VIPI As Double = 0.0, _
                       Optional ByVal vPIS As Double = 0.0, _
                       Optional ByVal vCOFINS As Double = 0.0, _
                       Optional ByVal vOutro As Double = 0.0, _
                       Optional ByVal vNF As Double = 0.0, _
                       Optional ByVal TotalImposto As Double = 0.0, _
                       Optional ByVal vServ As Double = 0.0, _
                       Optional ByVal vBCISS As Double = 0.0, _
                       Optional ByVal vISS As Double = 0.0, _
                       Optional ByVal vPISISS As Double = 0.0, _
                       Optional ByVal vCOFINSISS As Double = 0.0, _
                       Optional ByVal vRetPIS As Double = 0.0, _
                       Optional ByVal vRetCOFINS As Double = 0.0, _
                       Optional ByVal vRetCSLL As Double = 0.0, _
                       Optional ByVal vBCIRRF As Double = 0.0, _
                       Optional ByVal vIRRF As Double = 0.0, _
                       Optional ByVal vBCRetPrev As Double = 0.0, _
                       Optional ByVal vRetPrev As Double = 0.0) As Boolean Implements NFeXML.Alsalia_Total
        TextoXML.WriteStartElement("total")
        TextoXML.WriteStartElement("ICMSTot")
        ' All fifteen ICMSTot amounts are always written with two decimals, so unpassed values
        ' appear as "0.00".
        TextoXML.WriteElementString("vBC", vBC.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vICMS", VICMS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vBCST", vBCST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vST", vST.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vProd", vProd.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vFrete", vFrete.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vSeg", vSeg.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vDesc", VDesc.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vII", VII.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vIPI", VIPI.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vPIS", vPIS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vCOFINS", vCOFINS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vOutro", vOutro.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteElementString("vNF", vNF.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        ' vTotTrib takes the TotalImposto parameter.
        TextoXML.WriteElementString("vTotTrib", TotalImposto.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        TextoXML.WriteEndElement() 'ICMSTOT
        ' ISSQNtot is opened only when vServ is positive, and the close further down uses the same
        ' test, so the open and close stay paired.
        If vServ > 0.0 Then
            TextoXML.WriteStartElement("ISSQNtot")
        End If
        If vServ > 0.0 Then
            TextoXML.WriteElementString("vServ", vServ.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vBCISS > 0.0 Then
            TextoXML.WriteElementString("vBC", vBCISS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vISS > 0.0 Then
            TextoXML.WriteElementString("vISS", vISS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vPISISS > 0.0 Then
            TextoXML.WriteElementString("vPIS", vPISISS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vCOFINSISS > 0.0 Then
            TextoXML.WriteElementString("vCOFINS", vCOFINSISS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vServ > 0.0 Then
            TextoXML.WriteEndElement() 'ISSQNTOT
        End If
        ' The condition is computed once so that opening and closing retTrib use the same value.
        ' Example: only vIRRF 15 given produces retTrib holding just vIRRF "15.00".
        Dim TemRetTrib As Boolean = vRetPIS > 0.0 Or vRetCOFINS > 0.0 Or vRetCSLL > 0.0 Or vBCIRRF > 0.0 Or vIRRF > 0.0 Or vBCRetPrev > 0.0 Or vRetPrev > 0.0
        If TemRetTrib Then
            TextoXML.WriteStartElement("retTrib")
        End If
        If vRetPIS > 0.0 Then
            TextoXML.WriteElementString("vRetPIS", vRetPIS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vRetCOFINS > 0.0 Then
            TextoXML.WriteElementString("vRetCOFINS", vRetCOFINS.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vRetCSLL > 0.0 Then
            TextoXML.WriteElementString("vRetCSLL", vRetCSLL.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vBCIRRF > 0.0 Then
            TextoXML.WriteElementString("vBCIRRF", vBCIRRF.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vIRRF > 0.0 Then
            TextoXML.WriteElementString("vIRRF", vIRRF.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vBCRetPrev > 0.0 Then
            TextoXML.WriteElementString("vBCRetPrev", vBCRetPrev.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If vRetPrev > 0.0 Then
            TextoXML.WriteElementString("vRetPrev", vRetPrev.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
        End If
        If TemRetTrib Then
            TextoXML.WriteEndElement() 'RETTRIB
        End If
        ' Closes total. No element opened by this method remains open.
        TextoXML.WriteEndElement() 'TOTAL


        Exit Function
    End Function
    ''' <summary>
    ''' Opens "transp" and leaves it open so Alsalia_Volume can add "vol" entries. Alsalia_Volume
    ''' with FimTAG True closes it.
    ''' </summary>
    Public Function Alsalia_Transporte(Optional ByVal ModalidadeFrete As Integer = 0, _
                         Optional ByVal CNPJCPF As String = "", _
                         Optional ByVal xNome As String = "", _
                         Optional ByVal IE As String = "", _
                         Optional ByVal xEnder As String = "", _
                         Optional ByVal xMun As String = "", _
                         Optional ByVal UF As String = "", _
                         Optional ByVal vServ As Double = 0.0, _
                         Optional ByVal vBCRet As Double = 0.0, _
                         Optional ByVal pICMSRet As Double = 0.0, _
                         Optional ByVal vICMSRet As Double = 0.0, _
                         Optional ByVal CFOP As String = "", _
                         Optional ByVal cMunFG As String = "", _
                         Optional ByVal veicPlaca As String = "", _
                         Optional ByVal veicUF As String = "", _
                         Optional ByVal veicRNTC As String = "", _
                         Optional ByVal PlacaReboque As String = "", _
                         Optional ByVal UFReboque As String = "", _
                         Optional ByVal RNTCReboque As String = "", _
                         Optional ByVal nLacre As String = "", _
                         Optional ByVal Balsa As String = "", _
                         Optional ByVal Vagao As String = "") As Boolean Implements NFeXML.Alsalia_Transporte
        'Vagao e balsa não são utilizados atualmente na SEFAZ, ficando segregados em uma TAG especificada como futura.
        Dim Resultado As Boolean = False

        'Verifica se as informações necessárias estão configuradas da forma correta.

        'CNPJCPF
        If CNPJCPF <> "" Then CNPJCPF = SoNumero(CNPJCPF)

        'Verifica se existe modalidade de transporte informada corretamente, sem este campo abaixo está faltando dados.
        If ModalidadeFrete <> 0 And ModalidadeFrete <> 1 And ModalidadeFrete <> 2 And ModalidadeFrete <> 9 Then
            ' Only 0, 1, 2 and 9 pass this check. Any other value warns and is still written to
            ' modFrete unchanged.
            MsgBox("A modalidade do frete é obrigatória. Informe o valor 0 - Emitente  1 - Destinatário  2 - Terceiro  9 - Sem Frete", vbCritical, "TalroLio")
            Resultado = False
        End If

        With TextoXML
            .WriteStartElement("transp")
            .WriteElementString("modFrete", ModalidadeFrete)
            'Somente grava a transportadora quando algum dado dela for informado.
            If CNPJCPF <> "" Or xNome <> "" Or IE <> "" Or xEnder <> "" Or xMun <> "" Or UF <> "" Then
                .WriteStartElement("transporta")
                If CNPJCPF <> "" Then
                    ' Exactly 14 characters selects CNPJ; any other length, including 12 or 13,
                    ' goes under CPF. Other methods here use "more than 11" instead.
                    If Len(CNPJCPF) = 14 Then
                        .WriteElementString("CNPJ", CNPJCPF)
                    Else
                        .WriteElementString("CPF", SoNumero(CNPJCPF))
                    End If
                End If
                If Trim(xNome) <> "" Then
                    .WriteElementString("xNome", TiraAcento(xNome, 60))
                End If
                ' IE is written only for a 14-character identifier.
                If Trim(IE) <> "" And Len(CNPJCPF) = 14 Then
                    .WriteElementString("IE", IE)
                End If
                If Trim(xEnder) <> "" Then
                    .WriteElementString("xEnder", TiraAcento(xEnder, 60))
                End If
                If Trim(xMun) <> "" Then
                    .WriteElementString("xMun", TiraAcento(xMun, 60))
                End If
                ' UF depends on IE being non-empty, tested without trimming, and not on the
                ' identifier's length.
                If Trim(UF) <> "" And IE <> "" Then
                    .WriteElementString("UF", UF)
                End If
                .WriteEndElement() 'FIM TAG TRANSPORTADORA
            End If
            'Retorno ICMS Transporte
            If vServ > 0.0 Then
                ' retTransp is written only when vServ is positive. vServ uses two decimals, but
                ' the other three amounts use three, so vBCRet 12.5 becomes "12.500".
                .WriteStartElement("retTransp")
                .WriteElementString("vServ", vServ.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                .WriteElementString("vBCRet", vBCRet.ToString("F3", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                .WriteElementString("pICMSRet", pICMSRet.ToString("F3", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                .WriteElementString("vICMSRet", vICMSRet.ToString("F3", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                ' CFOP is cut to 4 characters and cMunFG to 7.
                .WriteElementString("CFOP", Mid(CFOP, 1, 4))
                .WriteElementString("cMunFG", Mid(cMunFG, 1, 7))
                .WriteEndElement() 'fim da tag de retorno transportadora

            End If
            ' Dados do Veículo
            If veicPlaca <> "" Then
                ' veicTransp needs a non-empty plate, which is cut to 8 characters. RNTC is added
                ' only when non-blank after trimming.
                .WriteStartElement("veicTransp")
                .WriteElementString("placa", Mid(veicPlaca, 1, 8))
                .WriteElementString("UF", veicUF)
                If Trim(veicRNTC) <> "" Then
                    .WriteElementString("RNTC", veicRNTC)
                End If
                .WriteEndElement() ' Dados do veículo
            End If
            ' Dados do Reboque
            If PlacaReboque <> "" Then
                ' The trailer plate is written uncut, unlike the vehicle plate. vagao and balsa
                ' are written inside reboque and only when given.
                .WriteStartElement("reboque")
                .WriteElementString("placa", PlacaReboque)
                .WriteElementString("UF", UFReboque)
                If RNTCReboque <> "" Then
                    .WriteElementString("RNTC", RNTCReboque)
                End If
                If Vagao <> "" Then
                    .WriteElementString("vagao", Vagao)
                End If
                If Balsa <> "" Then
                    .WriteElementString("balsa", Balsa)
                End If
                'No reboque pode ser utilizado mais de um Lacre
                .WriteEndElement()
            End If
        End With

    End Function
    ''' <summary>
    ''' Adds one vol inside the transp left open by Alsalia_Transporte, and with FimTAG True also
    ''' closes transp. Returns True when both steps finish; an exception shows a message and returns
    ''' False.
    ''' </summary>
    Public Function Alsalia_Volume(Optional ByVal QVolumes As String = "", _
                          Optional ByVal Especie As String = "", _
                          Optional ByVal Marca As String = "", _
                          Optional ByVal Volume As String = "", _
                          Optional ByVal PesoLiquido As Double = 0.0, _
                          Optional ByVal PesoBruto As Double = 0.0, _
                          Optional ByVal FimTAG As Boolean = True) As Boolean Implements NFeXML.Alsalia_Volume

        Try
            ' vol is written unless QVolumes is exactly "0" or Especie is empty. An empty QVolumes
            ' with a given Especie gives a vol without qVol.
            If QVolumes <> "0" And Especie <> "" Then

                With TextoXML
                    .WriteStartElement("vol")
                    If QVolumes <> "" Then
                        .WriteElementString("qVol", QVolumes)
                    End If
                    If Especie <> "" Then
                        .WriteElementString("esp", Especie)
                    End If
                    If Marca <> "" Then
                        .WriteElementString("marca", Marca)
                    End If
                    If Volume <> "" Then
                        .WriteElementString("nVol", Volume)
                    End If
                    'Os dois pesos a seguir estão definidos para 3 casas decimais.
                    .WriteElementString("pesoL", PesoLiquido.ToString("F3", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                    ' Both weights are always present inside vol, as "0.000" when not passed.
                    .WriteElementString("pesoB", PesoBruto.ToString("F3", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                    .WriteEndElement()
                End With

            End If
            'Com FimTAG = True a rotina fecha a TAG de transporte.
            If FimTAG = True Then
                ' Closes the "transp" left open by Alsalia_Transporte. Only the last volume call
                ' should pass True, or later volumes would land outside transp.
                TextoXML.WriteEndElement()
            End If
            ' FimTAG True closes transp even when no vol was written in this call.
            Alsalia_Volume = True
        Catch ex As Exception
            MsgBox("Erro no sistema nº ." & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Opens "cobr" and leaves it open for the "dup" entries. Alsalia_Duplicata with FimTag True
    ''' closes it.
    ''' </summary>
    Public Function Alsalia_Cobranca(Optional ByVal Numero As String = "", _
                           Optional ByVal VOriginal As Double = 0.0, _
                           Optional ByVal VDesconto As Double = 0.0, _
                           Optional ByVal VLiquido As Double = 0.0) As Boolean Implements NFeXML.Alsalia_Cobranca
        ' Opens cobr and, only when Numero is given, writes fat inside it. cobr stays open whether
        ' or not fat was written. Exceptions show a message, and the function keeps its default
        ' result.
        Try
            With TextoXML
                .WriteStartElement("cobr")
                If Numero <> "" Then
                    .WriteStartElement("fat")
                    If Numero <> "" Then
                        .WriteElementString("nFat", TiraAcento(Numero, 60))
                    End If
                    ' vOrig, vDesc and vLiq each appear only when strictly positive.
                    If VOriginal > 0.0 Then
                        .WriteElementString("vOrig", VOriginal.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                    End If
                    If VDesconto > 0.0 Then
                        .WriteElementString("vDesc", VDesconto.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                    End If
                    If VLiquido > 0.0 Then
                        .WriteElementString("vLiq", VLiquido.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
                    End If
                    .WriteEndElement() 'Fatura
                End If
            End With

        Catch ex As Exception
            MsgBox("Erro no sistema nº ." & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try
    End Function
    ''' <summary>
    ''' Writes one dup inside cobr: nDup cut to 60 characters, dVenc as yyyy-MM-dd, and vDup with
    ''' two decimals. FimTag is a required argument here, unlike the optional FimTag of
    ''' Alsalia_AdicaoImportacao.
    ''' </summary>
    Public Function Alsalia_Duplicata(ByVal NumDuplica As String, _
                            ByVal Vencimento As Date, _
                            ByVal Valor As Double, _
                            ByVal FimTag As Boolean) As Boolean Implements NFeXML.Alsalia_Duplicata
        Try
            With TextoXML
                .WriteStartElement("dup")
                .WriteElementString("nDup", Mid(NumDuplica, 1, 60)) 'Número da duplicata
                .WriteElementString("dVenc", Format(Vencimento, "yyyy-MM-dd")) 'Vencimento
                .WriteElementString("vDup", Valor.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))  'Valor
                .WriteEndElement()
            End With
            ' Closes the "cobr" opened by Alsalia_Cobranca. Only the last duplicata should pass
            ' True.
            If FimTag = True Then
                TextoXML.WriteEndElement()
            End If
        Catch ex As Exception
            MsgBox("Erro no sistema nº ." & Err.Number & " - " & Err.Description, vbCritical, "TalroLio")
        End Try

    End Function
    ''' <summary>
    ''' Writes infAdic with optional free text, the two observation groups, and the process
    ''' reference.
    ''' </summary>
    Public Function Alsalia_Adicional(Optional ByVal infAdFisco As String = "", _
                            Optional ByVal infCpl As String = "", _
                            Optional ByVal nProc As String = "", _
                            Optional ByVal indProc As String = "", _
                            Optional ByVal MenContribuinte As String = "", _
                            Optional ByVal MenFisco As String = "") As Boolean Implements NFeXML.Alsalia_Adicional

        Dim Resultado As Boolean = False

        'Todas as seções inicializam como resultado Falso.

        'Verifica se as informações necessárias estão configuradas da forma correta.

        'Verifica integridades
        If Trim(nProc) <> "" Then
            ' nProc goes through TiraAcento only when non-blank, and the same test later decides
            ' whether procRef is written.
            nProc = TiraAcento(nProc, 60)
        End If

        With TextoXML

            ' infAdic is always opened, so a call with no values still writes an empty infAdic
            ' element.
            .WriteStartElement("infAdic")
            If Trim(infAdFisco) <> "" Then
                .WriteElementString("infAdFisco", TiraAcento(infAdFisco, 2000))
            End If

            If Trim(infCpl) <> "" Then
                .WriteElementString("infCpl", TiraAcento(infCpl, 5000))
            End If

            'A impressão destas informações é criada a critério do contribuínte e livremente utilizará o conteúdo deste campo para escriturar o livro de saídas e o próprio documento auxiliar.
            If Trim(MenContribuinte) <> "" Then
                .WriteStartElement("obsCont")
                .WriteAttributeString("xCampo", "Contribuinte")
                ' Replace makes a single pass over the text, so a run of three or four spaces
                ' becomes two spaces rather than one.
                .WriteElementString("xTexto", Replace(Trim(TiraAcento(MenContribuinte, 60)), "  ", " "))
                .WriteEndElement()
            End If

            'Criado grupo para inserir informações de interesse do fisco ao sistema.
            If Trim(MenFisco) <> "" Then
                .WriteStartElement("obsFisco")
                .WriteAttributeString("xCampo", "Fisco")
                .WriteElementString("xTexto", Replace(Trim(TiraAcento(MenFisco, 60)), "  ", " "))
                .WriteEndElement()
            End If

            ' procRef is written when nProc is non-blank. indProc goes in exactly as passed, empty
            ' included.
            If Trim(nProc) <> "" Then
                .WriteStartElement("procRef")
                .WriteElementString("nProc", nProc)
                .WriteElementString("indProc", indProc)
                .WriteEndElement()
            End If

            .WriteEndElement()

        End With

    End Function
    ''' <summary>
    ''' Writes exporta only when UFembarq is non-blank. xLocEmbarq is then written even when empty.
    ''' </summary>
    Public Function Alsalia_GExporta(Optional ByVal UFembarq As String = "", _
                           Optional ByVal xLocEmbarq As String = "") As Boolean Implements NFeXML.Alsalia_GExporta
        Dim Resultado As Boolean 'Retorno que acusa erro ou tudo ocorreu perfeitamente.

        If Trim(UFembarq) <> "" Then
            With TextoXML
                .WriteStartElement("exporta")                       'Grupo de informações de Exportação
                .WriteElementString("UFEmbarq", UFembarq)           'Obrigatorio 
                .WriteElementString("xLocEmbarq", xLocEmbarq)       'Obrigatorio    
                .WriteEndElement()
            End With
        End If
    End Function

    ''' <summary>
    ''' Writes compra only when xNEmp is non-blank. xPed and xCont are then written exactly as
    ''' passed, empty included.
    ''' </summary>
    Public Function Alsalia_GCompra(Optional ByVal xNEmp As String = "", _
                          Optional ByVal xPed As String = "", _
                          Optional ByVal xCont As String = "") As Boolean Implements NFeXML.Alsalia_GCompra
        Dim Resultado As Boolean = False

        If Trim(xNEmp) <> "" Then

            With TextoXML
                .WriteStartElement("compra")                            'Grupo de informações de compra
                .WriteElementString("xNEmp", xNEmp)                     'Nota de Empenho
                .WriteElementString("xPed", xPed)                       'Pedido
                .WriteElementString("xCont", xCont)                     'Contrato

                .WriteEndElement()
            End With

        End If
    End Function
    'Rodapé da NFe. Fecha tag principal.
    Public Function Alsalia_Rodape() As String Implements NFeXML.Alsalia_Rodape
        ' The explicit close ends the innermost open element, which is infNFe when every
        ' open/close pair above was completed. WriteEndDocument then closes the remaining NFe
        ' root, and Close releases the file.
        Try
            TextoXML.WriteEndElement()
            TextoXML.Flush()
            TextoXML.WriteEndDocument()
            TextoXML.Close()
        Finally
            ' Finally closes the writer even when a step above throws. With no Catch block, the
            ' exception still reaches the caller.
            If TextoXML IsNot Nothing Then TextoXML.Close()
        End Try
        ' The function returns a String, so the 0 comes back to the caller as "0".
        Return 0
    End Function
    ''' <summary>
    ''' Tipo "1" formats the trimmed Campo as a number with three decimals, "2" as a yyyy-MM-dd
    ''' date, and "3" keeps it as text; each result is cut to Tamanho characters. Any other Tipo
    ''' returns an empty string.
    ''' </summary>
    Public Function Formata(Optional ByVal Campo As String = "", Optional ByVal Tipo As String = "", _
                          Optional ByVal Tamanho As String = "") As String

        'Inicializar a função
        Dim Resultado As String = ""

        'Retira espaços em branco do Início e Fim do Campo
        Campo = Trim(Campo)
        'Formatação dos números como 1,00 ou 1,50
        If Tipo = "1" Then
            ' Both CDbl and "{0:n3}" use the current culture. Under en-US, 1234.5 becomes
            ' "1,234.500", and a Tamanho of "5" then cuts it to "1,234". Tamanho must convert with
            ' CInt; an empty Tamanho throws for Tipo 1, 2 and 3.
            Campo = String.Format("{0:n3}", CDbl(Campo))
            Resultado = Mid(Campo, 1, CInt(Tamanho))
            'Formatação das datas
        ElseIf Tipo = "2" Then
            ' CDate parses Campo under the current culture. A Tamanho of "7" keeps only the
            ' yyyy-MM part of the formatted date.
            Resultado = Format(CDate(Campo), "yyyy-MM-dd")
            Resultado = Mid(Resultado, 1, CInt(Tamanho))
            'Formatação de strings (Palavras)
        ElseIf Tipo = "3" Then
            ' Text is cut to the first Tamanho characters of the trimmed Campo.
            Resultado = Mid(Campo, 1, CInt(Tamanho))
        End If
        'Retorno da função com as informações para sucesso da gravação
        Formata = Resultado
    End Function
    ''' <summary>
    ''' Opens "imposto" inside the still open "det" and leaves it open. ICMS, IPI, II, PIS, PISST,
    ''' COFINS, COFINSST and ISSQN groups are written into it in that order, and
    ''' Alsalia_ImpostoFecha closes it. Always returns True.
    ''' </summary>
    Public Function Alsalia_ImpostoAbre(Optional ByVal ValorImposto As Double = 0.0) As Boolean Implements NFeXML.Alsalia_ImpostoAbre
        'Inicializar a função
        Alsalia_ImpostoAbre = True
        ' imposto must be opened after Alsalia_ProdutoFIM has closed prod, so that it becomes a
        ' sibling of prod inside det.
        With TextoXML
            .WriteStartElement("imposto")
            ' vTotTrib, when positive, is written as the first child of imposto, before any tax
            ' group.
            If ValorImposto > 0.0 Then
                .WriteElementString("vTotTrib", ValorImposto.ToString("F2", System.Globalization.CultureInfo.CreateSpecificCulture("en-US")))
            End If
        End With
    End Function

End Class
