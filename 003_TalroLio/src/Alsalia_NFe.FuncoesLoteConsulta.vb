Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports System.Web.Services.Protocols

Partial Public Class Alsalia_NFe
    Inherits Alsalia_Funcao
    Implements NFEletronica

#Region "Ler Retorno NFe"

    ''' <summary>
    ''' Every element found is read, but nothing is returned from it. The result is always the text
    ''' "0", and errors go only to a message box.
    ''' </summary>
    Function LerRetornoInutilizar() As String Implements NFEletronica.LerRetornoInutilizar

        ' If conversion fails this is an empty stream, so Load throws and the Catch below reports
        ' it.
        Dim Mstream As MemoryStream = XMLStringToStream(TextoRetorno)

        Try
            ' Carrega xml recebido com o retorno do Inutilizar (v 2.0 Nota Tecnica 2009/006)
            Dim recibo As XmlDocument = New XmlDocument()
            ' External DTDs and entities are not fetched, so the return is parsed from its own
            ' text only.
            recibo.XmlResolver = Nothing
            recibo.Load(Mstream)

            Dim retInutNFeNodes As XmlNodeList = recibo.GetElementsByTagName("retInutNFe")

            ' A TAG retInutNFe traz o resultado do processamento do XML da inutilização da númeração da NFe
            Dim retInutNFe As XmlElement
            For Each oRetInut As XmlNode In retInutNFeNodes
                retInutNFe = CType(oRetInut, XmlElement)

                ' verifica possíveis retornos de erro de status do serviço 
                Dim oInfInut As XmlElement
                ' GetElementsByTagName searches all descendants, not only direct children.
                Dim oInfInutNodes As XmlNodeList = retInutNFe.GetElementsByTagName("infInut")

                Dim ID_ As String
                For Each oInfInutNode As XmlNode In oInfInutNodes
                    oInfInut = CType(oInfInutNode, XmlElement)

                    ID_ = oInfInut.OuterXml

                    ' [ Carrega detalhes complementares do protocolo retornado pela Receita Federal ]
                    ' A TAG infProt traz o protocolo de autorização do uso de Nota Fiscal Eletrônica
                    ' concedido normalmente pela SEFAZ de origem.
                    Dim cStat_ As String
                    Dim nProt_ As String

                    Dim oInfProtNodes As XmlNodeList = oInfInut.GetElementsByTagName("infProt")

                    Dim oInfProt As XmlElement
                    For Each oInfProtNode As XmlNode In oInfProtNodes
                        ' cStat is required here. If it is missing, indexing gives Nothing,
                        ' InnerText throws and the Catch handles it. nProt is optional and stays
                        ' empty.
                        oInfProt = CType(oInfProtNode, XmlElement)

                        ' [ Verifica possíveis mensagens de erro retornadas pela Receita Federal ]
                        cStat_ = oInfProt.GetElementsByTagName("cStat")(0).InnerText

                        nProt_ = ""
                        If Not oInfProt.GetElementsByTagName("nProt")(0) Is Nothing Then nProt_ = oInfProt.GetElementsByTagName("nProt")(0).InnerText

                        Select Case cStat_
                            Case "100", "301", "302"
                                Exit For
                            Case Else
                                Exit For
                        End Select
                    Next oInfProtNode
                Next oInfInutNode
            Next oRetInut

            recibo = Nothing
        Catch ex As Exception
            MsgBox("Erro no processo Ler Retorno Lote NFe nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try

        Return 0
    End Function

#End Region

#Region "Função Básicas"

    Function XMLStringToStream(StringXML As String) As MemoryStream Implements NFEletronica.XMLStringToStream
        Try
            Dim dataReturn(StringXML.Length - 1) As Byte ' transforma a lista em array de dados
            Dim Converter As New System.Text.UTF8Encoding

            dataReturn = Converter.GetBytes(StringXML) ' converte
            XMLStringToStream = New MemoryStream(dataReturn) ' gera a memoria
            XMLStringToStream.Seek(0, System.IO.SeekOrigin.Begin)

        Catch ex As Exception
            MsgBox("Erro no processo XMLStringToStream NFe nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
            ' Callers get an empty stream instead of an exception.
            Return New MemoryStream()
        End Try
    End Function

    ''' <summary>
    ''' Builds the 44-digit access key and also stores it in NFeChave. The parts are cUF (2) + cAAMM
    ''' (4) + CNPJ (14) + model "55" (2) + Serie (3) + nNF (9) + cNF (9) = 43 digits, plus one check
    ''' digit.
    ''' </summary>
    Function GerarNFeChave(cUF As Integer, nNF As Integer, cNF As Integer, Serie As Integer, cAAMM As String, cCNPJ As String) Implements NFEletronica.GerarNFeChave
        Try
            Dim Chave46Dig As String
            Dim Chave43Dig As String
            Dim DigitoVerificador As Integer ' Está técnica calcula a chave de acesso com base no algoritmo de módulo 11 (de 2 a 9).
            ' Valida os dados antes de gerar o número da chave de acesso
            Dim StringRetorno As String = ""
            Chave43Dig = ""

            ' Messages are gathered so every missing field is reported in one exception.
            If nNF = 0 Then
                StringRetorno = "Número da nota fiscal deve ser informado" & Environment.NewLine
            End If
            ' cAAMM must be four digits, year then month. Year "00" is rejected and the month must
            ' be 01 to 12.
            If String.IsNullOrEmpty(cAAMM) Then
                StringRetorno = StringRetorno & "Ano e mês da emissão deve ser informado" & Environment.NewLine
            End If
            If String.IsNullOrEmpty(cCNPJ) Then
                StringRetorno = StringRetorno & "CNPJ deve ser informado" & Environment.NewLine
            End If
            ' verifica se o Código do Ano é iválido, vz que usa somente dois digitos.
            If cAAMM.Substring(0, 2) = "00" Then
                StringRetorno = StringRetorno & "Ano da emissão inválido" & Environment.NewLine
            End If
            ' verifica se o Código de Mês é iválido
            If Convert.ToInt32(cAAMM.Substring(2, 2)) <= 0 OrElse Convert.ToInt32(cAAMM.Substring(2, 2)) > 12 Then
                StringRetorno = StringRetorno & "Mês da emissão inválido" & Environment.NewLine
            End If

            ' This throw is caught by this method's own Catch, so callers get the error text
            ' rather than an exception.
            If StringRetorno <> "" Then Throw New Exception(StringRetorno)

            'Gera a Chave pela ordem da Nota Técnica 2009.004
            Dim loNumeroAux As Long = Convert.ToInt64("0" + cCNPJ)

            ' cCNPJ must be digits only or Convert.ToInt64 throws. It is zero-padded to 14 digits,
            ' so "123" becomes "00000000000123".
            Chave43Dig = cUF.ToString("00") + cAAMM + loNumeroAux.ToString("00000000000000") + "55"

            ' A cNF of 0 means derive it from nNF. If nNF is above 999999999 or Serie above 999,
            ' the key is longer than 43 digits and GerarDigito throws.
            If cNF = 0 Then
                cNF = GerarCodigoNumerico(nNF)
            End If

            ' Define o número da chave com base nos dados informados
            Chave46Dig = Chave43Dig & Serie.ToString("000") & nNF.ToString("000000000") & cNF.ToString("000000000")
            'Gera o DV
            DigitoVerificador = GerarDigito(Chave46Dig)
            'Gerar chave Completa
            Chave43Dig = (Chave43Dig & Serie.ToString("000") & nNF.ToString("000000000") & cNF.ToString("000000000") & DigitoVerificador.ToString("0"))
            ' ConsultarChave and CriarXMLDistCancelamento read this field, so it
            ' must hold the current invoice's key before those are called.
            NFeChave = (Chave43Dig)

            Return Chave43Dig
        Catch ex As Exception
            MsgBox("Erro ao gerar Chave NFe.", MsgBoxStyle.Critical, "TalroLio")
            ' On failure the return is this message, not a key, and NFeChave keeps its previous
            ' value.
            Return "Erro ao gerar Chave NFe."
        End Try
    End Function

    ''' <summary>
    ''' Deterministic: the same numeroNF always gives the same code. The result has at most nine
    ''' digits, so it fits in Integer and in the key.
    ''' </summary>
    Function GerarCodigoNumerico(numeroNF As Integer) As Integer Implements NFEletronica.GerarCodigoNumerico
        Dim Resto As Integer
        Dim Soma As Integer
        Dim Peso As Integer
        Dim TextoCodigo As String
        Dim cont As Integer

        TextoCodigo = (numeroNF.ToString("000000000"))

        For cont = 0 To 8
            Soma = 0
            For Peso = 0 To 8
                ' Convert.ToInt32 on a Char gives its character code (48 for "0"), not its digit
                ' value. Weights run from 1 to 9.
                Soma = Soma + (Convert.ToInt32(TextoCodigo(Peso))) * (Peso + 1)
            Next

            Resto = Soma Mod 11
            ' The remainder is 0 to 10, so each round prepends one or two characters, and the next
            ' round sums the new first nine.
            TextoCodigo = Resto.ToString().Trim() + TextoCodigo
        Next

        ' Keeps the nine leftmost characters, which hold the prepended remainders.
        Return Convert.ToInt32(TextoCodigo.Substring(0, 9))
    End Function

    Function GerarDigito(chave As String) As Integer Implements NFEletronica.GerarDigito
        ' Accepts a key with or without the "NFe" prefix. Exactly 43 digits must remain.
        chave = chave.Replace("NFe", "")
        If chave.Length <> 43 Then
            Throw New Exception("Erro na composição da chave para obter o DV (" + chave.Length.ToString() + ")")
        End If

        Dim total As Integer = 0
        Dim i As Integer = 0
        Dim dv As Integer = -1

        Try
            While i <= 42
                ' Modulo 11 with weights 2 to 9, repeating from the rightmost digit, so the last
                ' digit is weighted 2. A non-digit makes ToInt32 throw, which becomes dv = -1.
                total = total + Convert.ToInt32(chave.Substring(i, 1)) * Convert.ToInt32("4329876543298765432987654329876543298765432".Substring(i, 1))
                i += 1
            End While
            dv = 11 - (total Mod 11)
            ' A remainder of 0 or 1 gives digit 0. For example, total 105 gives remainder 6 and
            ' digit 5, while total 100 gives remainder 1 and digit 0.
            If total Mod 11 < 2 Then
                dv = 0
            End If
        Catch
            dv = -1
        End Try
        If dv = -1 Then
            Throw New Exception("Erro no cálculo do DV")
        End If
        Return dv
    End Function

    ''' <summary>
    ''' Schema validation handler. Every severity, warnings included, sets ErroAssinar. The returned
    ''' string is ignored by the event.
    ''' </summary>
    Function Validar(ByVal sender As Object, ByVal e As ValidationEventArgs) As String
        Dim RetornoValidar As String = ""
        If e.Severity = XmlSeverityType.Warning Then

            MsgBox("Alerta: Linha: " & e.Exception.LineNumber & " Coluna: " & e.Exception.LinePosition & vbCr & vbCr & " Erro: " & e.Exception.Message, MsgBoxStyle.Critical, "TalroLio")
            ErroAssinar = "Alerta: Linha: " & e.Exception.LineNumber & " Coluna: " & e.Exception.LinePosition & vbCr & vbCr & " Erro: " & e.Exception.Message
        ElseIf e.Severity = XmlSeverityType.Error Then

            MsgBox("Erro: Linha: " & e.Exception.LineNumber & " Coluna: " & e.Exception.LinePosition & vbCr & vbCr & " Erro: " & e.Exception.Message, MsgBoxStyle.Critical, "TalroLio")
            ErroAssinar = "Alerta: Linha: " & e.Exception.LineNumber & " Coluna: " & e.Exception.LinePosition & vbCr & vbCr & " Erro: " & e.Exception.Message
        Else

            MsgBox("Erro: Linha: " & e.Exception.LineNumber & " Coluna: " & e.Exception.LinePosition & vbCr & vbCr & " Erro: " & e.Exception.Message, MsgBoxStyle.Critical, "TalroLio")
            ErroAssinar = "Alerta: Linha: " & e.Exception.LineNumber & " Coluna: " & e.Exception.LinePosition & vbCr & vbCr & " Erro: " & e.Exception.Message
        End If


        Return RetornoValidar
    End Function

    Function XMLValidar(RotaXML As String, RotaEsquema As String) As Boolean Implements NFEletronica.XMLValidar
        Try
            Dim RetornoVal As Boolean = False
            Dim sRetorno As String
            ' Cleared first so an earlier failure does not fail this validation.
            ErroAssinar = ""
            'Selecionar Certificao Digital
            If Certificado = "" Then
                'Você precisa selecionar o certificado digital para realizar a consulta de status.
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    Return False
                End If
            End If

            ' Runs before LocalEsquema & ArquivoEsquema are read below.
            TipoArquivoXML(RotaXML)
            Dim ArquivoExiste As Boolean = File.Exists(RotaXML)
            Dim EsquemaExiste As Boolean = File.Exists(LocalEsquema & ArquivoEsquema)
            If ArquivoExiste Then
                'Carrega o arquivo esquema
                If EsquemaExiste Then
                    Dim sc As New XmlReaderSettings()
                    sc.Schemas.Add("http://www.portalfiscal.inf.br/nfe", LocalEsquema & ArquivoEsquema)
                    sc.ValidationType = ValidationType.Schema

                    ' With a handler attached, schema violations arrive through this event instead
                    ' of being thrown. Malformed XML still throws into the Catch below.
                    AddHandler sc.ValidationEventHandler, AddressOf Me.Validar

                    'Carrega o XML
                    'load the Xml file into the schema validation Reader
                    Dim reader As XmlReader = XmlReader.Create(RotaXML, sc)
                    Try
                        'Faz a leitura do arquivo XML lendo cada elemento do mesmo, quando encontra inconsistência aciona o controle de exceção catch
                        While reader.Read()

                        End While
                        ' Any event, including a warning, leaves ErroAssinar non-empty and the
                        ' result False.
                        If ErroAssinar = "" Then
                            RetornoVal = True
                        End If

                        reader.Close()
                    Catch ex As Exception
                        reader.Close()
                        sRetorno = "Arquivo XML: " + RotaXML + vbNewLine
                        sRetorno += "Arquivo Esquema: " + RotaEsquema + ArquivoEsquema + vbCr + vbCr
                        sRetorno += If((ex.InnerException Is Nothing), ex.Message, ex.InnerException.Message)
                        MsgBox("Retorno de validação do XML:" + vbCr & vbCr + sRetorno, MsgBoxStyle.Critical, "TalroLio")
                        ErroAssinar = "Retorno de validação do XML:" + vbCr & vbCr + sRetorno
                        RetornoVal = False
                    End Try
                End If
            End If
            If ArquivoExiste = False Then
                MsgBox("Arquivo XML não foi encontrado no caminho informado:" + vbCr & vbCr + RotaXML, MsgBoxStyle.Critical, "TalroLio")
                RetornoVal = False
            ElseIf EsquemaExiste = False Then
                MsgBox("Arquivo XSD Esquema não foi encontrado no caminho informado:" + vbCr & vbCr + RotaEsquema & ArquivoEsquema, MsgBoxStyle.Critical, "TalroLio")
                RetornoVal = False
            End If
            ' The selection list is emptied after every validation, passed or failed. Files must
            ' therefore be added with XMLAdicionar after validating.
            LstArquivo.Clear()
            Return RetornoVal
        Catch ex As Exception
            MsgBox("Erro no processo Validar XML nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
            Return False
        End Try
    End Function

#End Region

#Region "Gerar Lote NFe"

    Function GerarLoteNFe(ListaArquivosNFe As List(Of String)) As Boolean
        Try
            ' The guard checks LstArquivo, not the list passed in. An empty LstArquivo aborts even
            ' if ListaArquivosNFe has items.
            If LstArquivo.Count = 0 Then  'Verifica se foi selecionado uma nota para gera o lote
                MsgBox("Você não selecionou nenhum arquivo para monta o Lote da NFe.", MsgBoxStyle.Critical, "TalroLio")
                Return False
            End If
            ' Built from year, month, day, hour, minute and second of the current time.
            NFeLote = ZeroEsquerda(Format(DateTime.Now, "yyyyMMddHHmmss"), 15) 'gera um lote de numero sequencial e incremental de acordo com a data atual do sistema
            'Inicia o texto de envio
            NFeTexto = "<?xml version=""1.0"" encoding=""utf-8""?><enviNFe xmlns=""http://www.portalfiscal.inf.br/nfe""  versao=""2.00""><idLote>" & NFeLote & "</idLote>"

            Dim i As Integer
            Dim Tamanho As Integer
            Dim inicio As Integer

            'com todos os arquivos selecionados, monta o lote no NFeTextoo
            For i = 0 To ListaArquivosNFe.Count - 1
                TextoXML = XMLToString(ListaArquivosNFe(i)) 'le o arquivo

                ' Copies from the first "<NFe" to the end of the file, dropping the declaration
                ' and anything before it. If "<NFe" is absent, IndexOf gives -1, Substring throws
                ' and the method returns False.
                inicio = TextoXML.IndexOf("<NFe") 'pesquisa inicio do objeto NFe
                Tamanho = TextoXML.Length - inicio   'Calcula tamanho da string

                'adicino o arquivo XML
                NFeTexto = NFeTexto & TextoXML.Substring(inicio, Tamanho)
                Threading.Thread.Sleep(100)
            Next

            'finaliza a estrutura
            NFeTexto = NFeTexto & "</enviNFe>"

            'Salva o arquivo para o envio
            NomeArquivo = LocalEnviado & NFeLote & "-env-lot.xml"
            XMLGravar(NFeTexto)

            Return True 'Lote foi gerado com sucesso
        Catch ex As Exception
            MsgBox("Erro no processo Gerar Lote NFe nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
        End Try
    End Function

    Function CriarXMLDistNFe(ListaArquivosNFe As List(Of String), ProtocoloNFe As String) As Object
        Try
            Dim CounteudoNF As New XmlDocument
            CounteudoNF.XmlResolver = Nothing
            Dim sw As StreamWriter = Nothing

            If LstArquivo.Count = 0 Then  ' Verifica se foi selecionado uma nota para gera o lote
                MsgBox("Você não selecionou nenhum arquivo para monta o Lote da NFe.", MsgBoxStyle.Critical, "TalroLio")
                Return "Você não selecionou nenhum arquivo para monta o Lote da NFe."
            End If

            Dim i As Integer
            'com todos os arquivos selecionados, monta o lote no NFeTextoo
            For i = 0 To ListaArquivosNFe.Count - 1
                'load returned XML to an XmlDocument variable
                CounteudoNF.Load(ListaArquivosNFe(i))
                'get the element containing the NFe
                Dim nodeNFe As XmlNodeList = CounteudoNF.GetElementsByTagName("NFe")
                'get the complete XML of the NFe tag
                Dim ElementoNFe As XmlNode = nodeNFe(0)
                Dim XmlNFe As String = ElementoNFe.OuterXml

                'build the complete path and filename to save the group distribution XML from the NFe
                Dim ArquivoXML As String
                ' ProtocoloNFe is concatenated as raw text after the NFe element, so it must
                ' already be a well-formed XML fragment. Only the NFe whose key it names is written.
                Dim XmlDistNFe As String = "<?xml version=""1.0"" encoding=""UTF-8"" ?>" &
                                           "<nfeProc versao=""2.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">" &
                                            XmlNFe & ProtocoloNFe &
                                           "</nfeProc>"

                ' The file name comes from the key in the Id of the NFe being read.
                Dim ChaveNFe As String = Mid(ElementoNFe.Item("infNFe").GetAttribute("Id"), 4)
                If Not ProtocoloNFe.Contains(ChaveNFe) Then Continue For
                ArquivoXML = LocalAutoriza & ChaveNFe & "-proc-NFe.xml"

                sw = File.CreateText((ArquivoXML))
                sw.Write(XmlDistNFe)

                Threading.Thread.Sleep(100)
                sw.Close()
            Next
        Catch ex As Exception
            MsgBox("Erro no processo Criar XML Distinto da NFe nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
            Return "Erro no processo Criar XML Distinto da NFe nº.: " & Err.Number & " - " & Err.Description
        End Try
        Return 1
    End Function

    Function CriarXMLDistCancelamento(ArquivoNFeCancela As String, RetornoCancNFe As String) As Object
        Dim Arquivoxml As String
        Dim m_xml As String
        Dim xmlNFe As XmlDocument
        Dim ListANodes As XmlNodeList
        Dim SW As StreamWriter = Nothing

        Try
            xmlNFe = New XmlDocument()
            xmlNFe.XmlResolver = Nothing
            xmlNFe.Load(ArquivoNFeCancela)
            ListANodes = xmlNFe.GetElementsByTagName("cancNFe")

            ' If there is no cancNFe element, this is Nothing and OuterXml throws, which is passed
            ' to the caller.
            Dim comandoTAGs As XmlNode = ListANodes(0)
            Dim XmlRetorno As String = comandoTAGs.OuterXml

            m_xml = "<?xml version=""1.0"" encoding=""utf-8"" ?>" & _
                        "<procCancNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""2.00"">" & _
                        XmlRetorno & RetornoCancNFe & _
                        "</procCancNFe>"

            ' The timestamp is to the second. Two calls in the same second for the same NFeChave
            ' write the same path.
            Arquivoxml = LocalCancela & Format(DateTime.Now, "yyyyMMddTHHmmss") & "-" & NFeChave & "-procCancNFe.xml"
            SW = File.CreateText((Arquivoxml))
            SW.Write(m_xml)

            Threading.Thread.Sleep(100)
            SW.Close()
        Catch ex As Exception
            ' Unlike the other methods, errors here reach the caller instead of a message box.
            Throw ex
        Finally
            ' Close after the Close above has no further effect.
            If Not SW Is Nothing Then SW.Close()
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' LstArquivo feeds the empty-selection guards in GerarLoteNFe and CriarXMLDistNFe.
    ''' </summary>
    Function XMLAdicionar(ArquivoXML As String) As Boolean Implements NFEletronica.XMLAdicionar
        Try
            'Adiciona o arquivo da lista para geração do lote
            LstArquivo.Add(ArquivoXML)
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Consulta"

    Function ConsultarServico() As String Implements NFEletronica.ConsultarServico
        ' Returns "" when Ambiente or Estado is unset or the call fails.
        Dim Retornar As String = ""
        'Valida Ambiente
        If Ambiente <= 0 Then
            MsgBox("Você precisa selecionar o ambiente de consulta.", MsgBoxStyle.Information, "TalroLio")
        ElseIf Estado <= 0 Then
            MsgBox("Você precisa selecionar o estado de consulta.", MsgBoxStyle.Information, "TalroLio")
        Else
            'Selecionar Certificação Digital
            If Certificado = "" Then
                'Você precisa selecionar o certificado digital para realizar a consulta de status.
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    Return "Erro, não foi selecionado um certificado valido"
                End If
            End If
            Try
                'Instancia o objeto que apontará para o serviço do SEFAZ do estado selecionado
                Dim cabecMsg As New StatusServico2.nfeCabecMsg
                cabecMsg.cUF = Estado
                cabecMsg.versaoDados = "2.00"
                'faz chamada para obter url do serviço
                BuscaURL()
                ' Constructed after BuscaURL; moving it above would read URLStatusServico before
                ' that call.
                Dim Status As New StatusServico2.NfeStatusServico2(URLStatusServico)
                Status.nfeCabecMsgValue = cabecMsg
                ' 100000 ms = 100 seconds per call.
                Status.Timeout = 100000
                'Adiciona o certificado ao objeto de chamada do webservice
                Status.ClientCertificates.Add(oCertificado)
                ' The client certificate must be added before the call, or the request goes
                ' without it.
                Status.SoapVersion = SoapProtocolVersion.Soap12

                'faz chamada para gerar XML
                If XMLGerar("NfeStatusServico") <> "" Then Return Retornar
                'realiza consulta
                Retorno = Status.nfeStatusServicoNF2(Enviado)
                'transforma em texto
                TextoRetorno = Retorno.OuterXml
                'atribui nome para o arquivo de resposta
                NomeArquivo = LocalRetorno & Format(DateTime.Now, "yyyyMMddTHHmmss") & "-sta.xml"
                'Grava o arquivo de resposta a consulta
                XMLGravar(TextoRetorno)
                'abre o arquivo de retorno para leitura

                Ler_XMLRetorno(NomeArquivo)
                ' NFeMotivo is read only after Ler_XMLRetorno has processed the saved return.
                Retornar = NFeMotivo
                Status = Nothing
            Catch ex As Exception
                MsgBox("Erro no sistema nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
            End Try
        End If
        Return Retornar
    End Function

    Function ConsultarChave() As String Implements NFEletronica.ConsultarChave
        Try
            Dim Retornar As String = ""
            ' Each missing setting returns "" before any certificate prompt or web call.
            If Ambiente <= 0 Then 'Verifica Ambiente
                MsgBox("Você precisa selecionar o ambiente de consulta.", MsgBoxStyle.Information, "TalroLio")
                Return Retornar
            ElseIf Estado <= 0 Then 'Verifica Estado
                MsgBox("Você precisa selecionar o estado de consulta.", MsgBoxStyle.Information, "TalroLio")
                Return Retornar
            ElseIf NFeChave = "" Then 'chave da NFe deve ser informada
                MsgBox("Você precisa selecionar informar a chave da NFe.", MsgBoxStyle.Information, "TalroLio")
                Return Retornar
            End If

            If Certificado = "" Then 'realiza selecao do certificador digital 
                If Not CertificadoSelecionar() Then
                    MsgBox("Você precisa selecionar o certificado digital para realizar a consulta de status.", MsgBoxStyle.Information, "TalroLio")
                    Return "Erro, não foi selecionado um certificado valido"
                End If
            End If


            Dim cabecMsg As New Consulta2.nfeCabecMsg
            cabecMsg.cUF = Estado
            ' This service is called with data version 2.01, while the status service uses 2.00.
            cabecMsg.versaoDados = "2.01"

            BuscaURL()

            Dim Consulta As New Consulta2.NfeConsulta2(URLConsultaProtocolo)
            Consulta.nfeCabecMsgValue = cabecMsg
            Consulta.Timeout = 100000
            'Adiciona o certificado ao objeto de chamada do webservice
            Consulta.ClientCertificates.Add(oCertificado)
            Consulta.SoapVersion = SoapProtocolVersion.Soap12

            'Gera arquivo Enviado
            If XMLGerar("NfeConsultaNota") <> "" Then Return Retornar

            'Realiza a consulta retornando um objeto
            Retorno = Consulta.nfeConsultaNF2(Enviado)

            'Transforma o XML em texto
            TextoRetorno = Retorno.OuterXml

            'Salva o XML de retorno
            NomeArquivo = LocalRetorno & Format(DateTime.Now, "yyyyMMddTHHmmss") & "-" & NFeChave & "-sit.xml"


            XMLGravar(TextoRetorno)
            'abre o arquivo de retorno para leitura

            Ler_XMLRetorno(NomeArquivo)
            Retornar = NFeMotivo

            Return Retornar

        Catch ex As Exception
            MsgBox("Erro no sistema nº.: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information, "TalroLio")
            ' Unlike ConsultarServico, the error text is also returned to the caller.
            Return "Erro no sistema nº.: " & Err.Number & " - " & Err.Description
        End Try
    End Function
#End Region

End Class
