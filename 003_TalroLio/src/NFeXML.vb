Imports System.Windows.Forms
Imports Microsoft.VisualBasic


'Interface Class de Tratamento XML
Public Interface NFeXML
    'Método para montar o cabeçalho
    Function Alsalia_Inicio(ByVal NFeChave As String, ByVal Versao As String, ByVal SalvarEm As String) As Boolean
    'Função que cria a chave de acesso da NFe
    Function Alsalia_ChaveNFe(ByVal UFCodigo As Integer, ByVal DtEmissao As Date, ByVal CNPJ As String, ByVal Modelo As Integer, ByVal Serie As Integer, ByVal TpEmissao As Integer, ByVal Nota As Integer) As String
    'Gera o código verificador da chave de acesso
    Function Alsalia_Digito(Optional ByVal Chave As String = "") As String
    'Método que cria o ide da NFe
    Function Alsalia_IDNFE(ByVal cUF As Integer, ByVal cNF As Integer, ByVal natOp As String, ByVal indPag As Integer, ByVal Modelo As Integer, ByVal Serie As Integer, ByVal NumNF As String, ByVal DtEmissao As Date, ByVal Saida As String, ByVal Hora As String, ByVal Tipo As String, ByVal cMunFG As String, ByVal Referencia As Integer, ByVal Impressao As Integer, ByVal TpEmis As Integer, ByVal IdAmbiente As Integer, ByVal Finalidade As Integer, ByVal Processo As Integer, Optional ByVal Versao As String = "", Optional ByVal CNPJ As String = "", Optional ByVal Digito As String = "0", Optional ByVal dhCont As String = "", Optional ByVal xJust As String = "") As Boolean
    'Método que informa os dados de referencia da NFe opcional
    Function Alsalia_ReferenciaNFe(ByVal Modelo As String, ByVal Chave As String, Optional ByVal refCTe As String = "", Optional ByVal Devolucao As Boolean = False) As Boolean
    Function Alsalia_Referencia(ByVal refNFe As String, ByVal cUF As Integer, ByVal DtEmissao As String, ByVal CNPJ As String, ByVal Modelo As Integer, ByVal Serie As Integer, ByVal nNF As Single, Optional ByVal cUFProdutor As String = "", Optional ByVal DtEmissaoProdutor As String = "", Optional ByVal CNPJProdutor As String = "", Optional ByVal CPFProdutor As String = "", _
     Optional ByVal IE As String = "", Optional ByVal ModeloProdutor As String = "", Optional ByVal SerieProdutor As String = "", Optional ByVal nNFProdutor As String = "", Optional ByVal refCTe As String = "", Optional ByVal ModeloECF As String = "", Optional ByVal nECF As String = "", Optional ByVal nCOO As String = "") As Boolean
    'Metodo que informa os dados do emitente da NFe
    Function Alsalia_Emitente(Optional ByVal CNPJ As String = "", Optional ByVal Nome As String = "", Optional ByVal Fantasia As String = "", Optional ByVal IE As String = "", Optional ByVal IEst As String = "", Optional ByVal IM As String = "", Optional ByVal CNAE As String = "", Optional ByVal Logradouro As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Municipio As String = "", Optional ByVal UF As String = "", Optional ByVal CEP As String = "", Optional ByVal CodPais As String = "", Optional ByVal NomePais As String = "", Optional ByVal Telefone As String = "", Optional ByVal CRT As Integer = 1) As Boolean
    'Método que informa os dados do destinatario da NFe
    Function Alsalia_Destinatario(Optional ByVal CNPJCPF As String = "", Optional ByVal Nome As String = "", Optional ByVal Logradouro As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Municipio As String = "", Optional ByVal UF As String = "", Optional ByVal CEP As String = "", Optional ByVal CodPais As String = "", Optional ByVal NomePais As String = "", Optional ByVal Telefone As String = "", Optional ByVal IE As String = "", Optional ByVal Suframa As String = "", Optional ByVal Email As String = "") As Boolean
    'Método que informa os dados do local de retirada da NFe
    Function Alsalia_Retirada(Optional ByVal CNPJ As String = "", Optional ByVal Logradouro As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Municipio As String = "", Optional ByVal UF As String = "") As Boolean
    'Método que informa os dados do local de entrega da NFe
    Function Alsalia_Entrega(Optional ByVal CNPJ As String = "", Optional ByVal Logradouro As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Municipio As String = "", Optional ByVal UF As String = "") As Boolean
    'Método que monta os dados dos produtos/serviços da NFe
    Function Alsalia_Produto(Optional ByVal NumItem As String = "", Optional ByVal CodProduto As String = "", Optional ByVal cEAN As String = "", Optional ByVal Descricao As String = "", Optional ByVal NCM As String = "", Optional ByVal EXTIPI As String = "", Optional ByVal CFOP As Integer = 0, Optional ByVal uCom As String = "", Optional ByVal qCom As Double = 0, Optional ByVal vUnCom As Double = 0, Optional ByVal vProd As Double = 0, Optional ByVal cEANTrib As String = "", Optional ByVal uTrib As String = "", Optional ByVal qTrib As Double = 0, Optional ByVal vUnTrib As Double = 0, Optional ByVal vFrete As Double = 0, Optional ByVal vSeg As Double = 0, Optional ByVal VDesconto As Double = 0, Optional ByVal vOutro As Double = 0, Optional ByVal indTotal As Integer = 1, Optional ByVal NumPedido As String = "", Optional ByVal NumItemPedido As String = "") As Boolean
    'Método que informa os dados de importação da NFe
    Function Alsalia_Importacao(ByVal nDi As String, ByVal dDi As Date, ByVal xLocDesemb As String, ByVal UFDesemb As String, ByVal dDesemb As Date, Optional ByVal cExportador As String = "") As Boolean
    'Metodo que informa os dados de adicao de importação da NFe opcional
    Function Alsalia_AdicaoImportacao(Optional ByVal nAdicao As Integer = 0, Optional ByVal nSeqAdic As Integer = 0, Optional ByVal cFabricante As String = "", Optional ByVal vDescDI As Double = 0, Optional ByVal FimTag As Boolean = True) As Boolean
    'Método que informa os dados de veiculos novos, para venda direta da NFe opcional
    Function Alsalia_Veiculo(Optional ByVal TipoOP As String = "", Optional ByVal Chassi As String = "", Optional ByVal Cor As String = "", Optional ByVal Descricao As String = "", Optional ByVal Potencia As String = "", Optional ByVal CM3 As String = "", Optional ByVal PesoLiquido As String = "", Optional ByVal PesoBruto As String = "", Optional ByVal Serial As String = "", Optional ByVal TPCombustivel As String = "", Optional ByVal NumMotor As String = "", Optional ByVal CMKG As String = "", Optional ByVal Distancia As String = "", Optional ByVal RENAVAM As String = "", Optional ByVal AnoModelo As String = "", _
     Optional ByVal AnoFabricacao As String = "", Optional ByVal TpPintura As String = "", Optional ByVal TpVeiculo As String = "", Optional ByVal EspVeiculo As String = "", Optional ByVal Vin As String = "", Optional ByVal CondicaoVeiculo As String = "", Optional ByVal CodigoMarca As String = "") As Boolean
    'Método que informa os dados de medicamentos da NFE opcional
    Function Alsalia_Medicamento(Optional ByVal nLote As String = "", Optional ByVal qLote As String = "", Optional ByVal dFab As String = "", Optional ByVal dVal As String = "", Optional ByVal vPMC As String = "") As Boolean
    'Método que informa os dados das armas de fogo da NFe opcional
    Function Alsalia_Armamento(Optional ByVal tpArma As String = "", Optional ByVal nSerie As String = "", Optional ByVal nCano As String = "", Optional ByVal descr As String = "") As Boolean
    'Méto que informa os dados do combustivel da NFE opcional
    Function Alsalia_Combustivel(Optional ByVal CodigoANP As String = "", Optional ByVal CodAutorizacao As String = "", Optional ByVal QdeTemperatura As Double = 0, Optional ByVal UFConsumo As String = "", Optional ByVal BcCIDE As Double = 0, Optional ByVal AliquotaCIDE As Double = 0, Optional ByVal ValorCIDE As Double = 0) As Boolean
    'Método que fecha os dados dos produtos/serviços da NFe
    Function Alsalia_ProdutoFIM() As Boolean
    'Método que informa os valores relativos ao calculo dos impostos
    Function Alsalia_ImpostoAbre(Optional ByVal ValorImposto As Double = 0) As Boolean
    'Metodo que Monta o ICMS de cada mercadoria
    Function Alsalia_ICMS(ByVal modBC As String, ByVal orig As Integer, ByVal CST As String, ByVal vBC As Double, Optional ByVal pICMS As Double = 0, Optional ByVal VICMS As Double = 0, Optional ByVal pMVAST As Double = 0, Optional ByVal vICMSST As Double = 0, Optional ByVal pRedBC As Double = 0, Optional ByVal vBCST As Double = 0, Optional ByVal vBCSTRet As Double = 0, Optional ByVal vICMSSTRet As Double = 0, Optional ByVal pICMSST As Double = 0, Optional ByVal pRedBCST As Double = 0, _
    Optional ByVal modBCST As String = "", Optional ByVal MotivoDesoneracao As Integer = 0, Optional ByVal Parte As Boolean = False, Optional ByVal vCredICMSSN As Double = 0, Optional ByVal pCredSN As Double = 0, Optional ByVal pBCOp As Double = 0, Optional ByVal UFST As String = "") As Boolean
    'Metodo que informa os dados do IPI da mercadoria opcional
    Function Alsalia_IPI(Optional ByVal clEnq As String = "", Optional ByVal CNPJProd As String = "", Optional ByVal cSelo As String = "", Optional ByVal qSelo As String = "", Optional ByVal cEnq As String = "", Optional ByVal CST As String = "", Optional ByVal vBC As Double = 0, Optional ByVal pIPI As Double = 0, Optional ByVal VIPI As Double = 0, Optional ByVal vUnid As Double = 0, Optional ByVal qUnid As Double = 0, Optional ByVal IPIporAliquota As Boolean = False) As Boolean
    'Método que informa o valor do imposto de importação da NFe opcional
    Function Alsalia_ImpImportacao(ByVal vBC As Double, ByVal VDespAdu As Double, ByVal VII As Double, ByVal VIOF As Double) As Boolean
    'Metodo que informa os dados da PIS da mercadoria
    Function Alsalia_PIS(Optional ByVal CSTPis As String = "", Optional ByVal vBCPis As Double = 0, Optional ByVal pPIS As Double = 0, Optional ByVal vPIS As Double = 0, Optional ByVal qBCProdPIS As Double = 0, Optional ByVal vAliqProdPIS As Double = 0) As Boolean
    'Método que informa os dados da PIS da mercadoria modalidade por substituição tributária da NFe opcional
    Function Alsalia_PISST(ByVal vBC As Double, ByVal pPIS As Double, ByVal qBCProd As Double, ByVal vAliqProd As Double, ByVal vPIS As Double) As Boolean
    'Método que informa os dados do COFINS da mercadoria
    Function Alsalia_COFINS(ByVal CSTConfins As String, Optional ByVal vBCCofins As Double = 0, Optional ByVal PConfins As Double = 0, Optional ByVal VConfins As Double = 0, Optional ByVal qBCProd As Double = 0, Optional ByVal vAliqProd As Double = 0) As Boolean
    'Método que informa os dados do COFINS por substituição tributária da mercadoria da NFe opcional
    Function Alsalia_COFINSST(ByVal vBC As Double, ByVal pCOFINS As Double, ByVal qBCProd As Double, ByVal vAliqProd As Double, ByVal vCOFINS As Double) As Boolean
    'Método que informa os dados do ISSQN da mercadoria da NFe opcional
    Function Alsalia_ISSQN(Optional ByVal vBC As Double = 0, Optional ByVal vAliq As Double = 0, Optional ByVal vISSQN As Double = 0, Optional ByVal cMunFG As String = "", Optional ByVal cListServ As String = "", Optional ByVal cSitTrib As String = "") As Boolean
    'Método que fecha os dados do calculo dos impostos da NFe
    Function Alsalia_ImpostoFecha(Optional ByVal Adicional As String = "") As Boolean
    'Método que informa os dados do valor total da NFe
    Function Alsalia_Total(Optional ByVal vBC As Double = 0, Optional ByVal VICMS As Double = 0, Optional ByVal vBCST As Double = 0, Optional ByVal vST As Double = 0, Optional ByVal vProd As Double = 0, Optional ByVal vFrete As Double = 0, Optional ByVal vSeg As Double = 0, Optional ByVal VDesc As Double = 0, Optional ByVal VII As Double = 0, Optional ByVal VIPI As Double = 0, Optional ByVal vPIS As Double = 0, Optional ByVal vCOFINS As Double = 0, Optional ByVal vOutro As Double = 0, Optional ByVal vNF As Double = 0, Optional ByVal TotalImposto As Double = 0, Optional ByVal vServ As Double = 0, Optional ByVal vBCISS As Double = 0, Optional ByVal vISS As Double = 0, Optional ByVal vPISISS As Double = 0, Optional ByVal vCOFINSISS As Double = 0, Optional ByVal vRetPIS As Double = 0, Optional ByVal vRetCOFINS As Double = 0, Optional ByVal vRetCSLL As Double = 0, Optional ByVal vBCIRRF As Double = 0, Optional ByVal vIRRF As Double = 0, Optional ByVal vBCRetPrev As Double = 0, Optional ByVal vRetPrev As Double = 0) As Boolean
    'Método que informa os dados da transportadora da NFe
    Function Alsalia_Transporte(Optional ByVal ModalidadeFrete As Integer = 0, Optional ByVal CNPJCPF As String = "", Optional ByVal xNome As String = "", Optional ByVal IE As String = "", Optional ByVal xEnder As String = "", Optional ByVal xMun As String = "", Optional ByVal UF As String = "", Optional ByVal vServ As Double = 0, Optional ByVal vBCRet As Double = 0, Optional ByVal pICMSRet As Double = 0, Optional ByVal vICMSRet As Double = 0, Optional ByVal CFOP As String = "", Optional ByVal cMunFG As String = "", Optional ByVal veicPlaca As String = "", Optional ByVal veicUF As String = "", Optional ByVal veicRNTC As String = "", Optional ByVal PlacaReboque As String = "", Optional ByVal UFReboque As String = "", Optional ByVal RNTCReboque As String = "", Optional ByVal nLacre As String = "", Optional ByVal Balsa As String = "", Optional ByVal Vagao As String = "") As Boolean
    'Método que informa os dados de volumes a serem transportados
    Function Alsalia_Volume(Optional ByVal QVolumes As String = "", Optional ByVal Especie As String = "", Optional ByVal Marca As String = "", Optional ByVal Volume As String = "", Optional ByVal PesoLiquido As Double = 0, Optional ByVal PesoBruto As Double = 0, Optional ByVal FimTAG As Boolean = True) As Boolean
    'Método que informa os dados da cobrança da NFe opcional
    Function Alsalia_Cobranca(Optional ByVal Numero As String = "", Optional ByVal VOriginal As Double = 0, Optional ByVal VDesconto As Double = 0, Optional ByVal VLiquido As Double = 0) As Boolean
    'Método que informa os dados da duplicata da NFE opcional
    Function Alsalia_Duplicata(ByVal NumDuplica As String, ByVal Vencimento As Date, ByVal Valor As Double, ByVal FimTag As Boolean) As Boolean
    'Método que informa os dados adicionais da NFe opcional
    Function Alsalia_Adicional(Optional ByVal infAdFisco As String = "", Optional ByVal infCpl As String = "", Optional ByVal nProc As String = "", Optional ByVal indProc As String = "", Optional ByVal MenContribuinte As String = "", Optional ByVal MenFisco As String = "") As Boolean
    'Método que informa os dados do local de exportação da NFE opcional
    Function Alsalia_GExporta(Optional ByVal UFembarq As String = "", Optional ByVal xLocEmbarq As String = "") As Boolean
    'Método que informa os dados da compra da NFe opcional
    Function Alsalia_GCompra(Optional ByVal xNEmp As String = "", Optional ByVal xPed As String = "", Optional ByVal xCont As String = "") As Boolean
    'Método que fecha o XML da NFe
    Function Alsalia_Rodape() As String
End Interface
