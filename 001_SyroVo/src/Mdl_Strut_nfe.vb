Module Mdl_Strut_nfe

    Public _Preview As Boolean
    Public _PrintDefault As String

    Structure stru_Endereco

        Dim sLgr As String
        Dim nro As String
        Dim sComplEnd As String  'complemento
        Dim sBairro As String
        ''' <summary>
        ''' This is a Long here but a String in TPDTB. Copying between them needs a conversion, and
        ''' a string with non-digits fails to convert.
        ''' </summary>
        Dim cMun As Long
        Dim sMun As String
        Dim UF As String      'sigla no XML
        ''' <summary>
        ''' CEP is kept as a String so a code starting with 0 keeps all 8 characters, which a
        ''' numeric type would shorten.
        ''' </summary>
        Dim CEP As String       ' numero cod 5+3=8
        Dim cPais As Integer
        Dim sPais As String
        Dim sCNPJ As String
        Dim Endereco As String

    End Structure

    Public DTB As TPDTB
    ''' <summary>
    ''' This is one module-level instance for the whole process. Every form and callback reads and
    ''' writes it, so it holds exactly one note at a time.
    ''' </summary>
    Public _NFE As TP_Nfe

    Structure TPDTB
        Dim cUF As Integer
        ''' <summary>
        ''' This is a String here, while cMun in the address and emitter structures is a Long.
        ''' </summary>
        Dim cMun As String
    End Structure

    Structure TP_IDE
        Dim ide As String
        ''' <summary>
        ''' Byte holds only 0-255.
        ''' </summary>
        Dim cdUF As Byte
        Dim natOp As String
        Dim CFOP As String
        Dim cdfpg As Byte
        Dim mode As Integer
        ''' <summary>
        ''' Byte limits the series to 0-255. Converting a larger number with CByte throws
        ''' OverflowException.
        ''' </summary>
        Dim Serie As Byte
        Dim nunNF As Long
        Dim cdNF As Long
        Dim dtEmi As String
        Dim dtSaiEnt As String
        Dim hSaiEnt As String
        Dim TPNF As Integer
        Dim cdMunFG As Long
        Dim tpImp As Byte
        Dim cDV As Integer
        Dim tpAmb As Byte
        Dim FinNfe As Byte
        Dim tpEmis As Byte
        Dim procEmi As Long
        Dim versao As String
        Dim VerProc As String
        Dim NFref As String
        Dim ID_Chave As String
        Dim numero_nfe_gerado As String
        Dim lot_nrlote As Long
        Dim Lot_NmLote As String
        Dim lot_nrrecibo As String
        Dim PROTOCOLO As String
        Dim DT_Prot As String
        Dim Ped_cliente As String

    End Structure

    Structure TP_Emitente
        Dim CNPJ As String
        Dim CPF As String
        Dim xRazSoc As String
        Dim xFant As String
        Dim xLgr As String
        Dim nro As String
        Dim xComplEnd As String  'complemento
        Dim xBairro As String
        Dim cMun As Long
        Dim xMun As String
        Dim UF As String      'sigla no XML
        Dim CEP As String       ' numero cod 5+3=8
        Dim cPais As Integer
        Dim xPais As String
        Dim fone As String
        Dim IE As String
        Dim IEST As String
        Dim IM As String
        Dim CNAE As String
        Dim CRT As Integer
    End Structure

    Structure TP_Destinatario

        Dim ID As Long
        Dim TPFor As String
        Dim sCNPJ As String
        Dim sCPF As String
        Dim sRazSoc As String
        Dim sFant As String
        Dim Endereco As stru_Endereco
        Dim sfone As String
        Dim sIE As String
        Dim sIESUF As String
        Dim sSUFRAMA As String
        Dim Email As String
        Dim Entr_Transp As Boolean
        Dim Requsito As String
        Dim DiasFAT As String
        Dim RedIcms As Decimal
        Dim Endereco_Ent As stru_Endereco
        Dim Endereco_Cob As stru_Endereco

    End Structure

    Structure TP_Produto
        Dim ID As Long
        Dim Codpro_Interno As String
        Dim cProd As String
        Dim cEAN As String
        Dim xProd As String
        Dim cdNCM As String
        Dim ExTIPI As String
        Dim genero As String
        Dim CFOP As String
        Dim uCOM As String
        ''' <summary>
        ''' Quantities and values are Decimal, so sums of line amounts stay exact in base 10: 0.1 +
        ''' 0.2 gives 0.3, not a binary approximation.
        ''' </summary>
        Dim dqtdCom As Decimal
        Dim dvlUnCom As Decimal
        Dim dvlTotProd As Decimal
        Dim cEANTrib As String
        Dim uTrib As String
        Dim dqtdTrib As Decimal
        Dim dvlUnTrib As Decimal
        Dim vlFrete As Decimal
        Dim vlSeguro As Decimal
        Dim VlDescSuf As Decimal
        Dim vlOutDesp As Decimal
        Dim IdOrig As Byte
        Dim Icms_CST As String
        Dim Icms_modBC As String
        Dim Icms_VlBC As Decimal
        Dim Icms_Aliq As Decimal
        Dim Icms_Vlr As Decimal
        Dim modBCST As String 'Modalidade de determinação da BC do ICMS ST = M D
        Dim pMVAST As Decimal
        Dim pRedBCST As Decimal
        Dim vBCST As Decimal
        Dim pICMSST As Decimal
        Dim vICMSST As Decimal
        Dim pRedBC As Decimal
        Dim IPI_CST As String
        Dim IPI_VlBC As Decimal
        Dim IPI_Aliq As Decimal
        Dim IPI_Vlr As Decimal
        Dim IPI_CENQ As String
        Dim VBCII As Decimal
        Dim vDespAdu As Decimal
        Dim VII As Decimal
        Dim vIOF As Decimal
        Dim PIS_CST As String
        Dim PIS_VBC As Decimal
        Dim PIS_Aliq As Decimal
        Dim PIS_VLr As Decimal
        Dim vAliqProdPis As Decimal
        Dim COFINS_CST As String
        Dim COFINS_VBC As Decimal
        Dim COFINS_pCOFINS As Decimal
        Dim COFINS_vCOFINS As Decimal
        Dim COFINS_valiqProd As Decimal
        Dim ISSQN_vBC As Decimal 'Valor da Base de Cálculo do ISSQN    N17    1-1    N17-2 - 2v
        ''' <summary>
        ''' The rate is a percentage, not a fraction: 5.00 means five percent, not 0.05.
        ''' </summary>
        Dim ISSQN_vAliq As Decimal 'Alíquota do ISSQN    N04    1-1    N04-2 - Percentual com 2 decimais
        Dim ISSQN_vISSQN As Decimal 'Valor do ISSQN    N17    1-1    N17-2 - 2decimais
        Dim ISSQN_cMunFG As String 'Código do Município de Ocorrência do Fato Gerador do ISSQN N07    1-1    Informar o Código do Município de
        '                           ocorrência do fato gerador do ISSQN.
        '                           Utilizar a Tabela do IBGE (Anexo II)
        Dim ISSQN_cListServ As String 'Código da Lista de Serviços   N04(4)  1-1 Informar o Código da Lista de Serviços disponível
        '                           no Projeto NF-e
        Dim ISSQN_cSitTrib As String 'Código da Situação Tributária do ISSQN N1 1-1       1-Operação Tributável, Sem Dedução de Base de
        '                                               Cálculo
        '                                               2-Operação Tributável, Com Dedução de
        '                                               Base de Cálculo
        '                                               3-Operação Isenta do Pagamento do ISSQN
        '                                               4-Uso Exclusivo para o Campo Outras
        '                                               Operações
        '                                               5-Operação não Incidente do ISSQN
        Dim COFINSST_VBC As Decimal
        Dim COFINSST_pCOFINS As Decimal
        Dim COFINSST_qBCProd As Decimal
        Dim COFINSST_vAliqProd As Decimal
        Dim COFINSST_vCOFINS As Decimal
        Dim PISST_vBC As Decimal
        Dim PISST_pPIS As Decimal
        Dim PISST_qBCProd As Decimal
        Dim PISST_vAliqProd As Decimal
        Dim PISST_vPIS As Decimal
        'features do simples nacional
        Dim pCredIcmsSN As Decimal 'Valor da alíquota de Icms para simples nacional
        Dim vCredIcmsSN As Decimal 'Valor do crédito para simples nacional

        Dim infAdProd As String

        Dim idServ As Boolean
        ''' <summary>
        ''' Value types start at 0 or False, so an unset idServ reads as False and an unset idTot as
        ''' 0.
        ''' </summary>
        Dim idTot As Integer
    End Structure

    Structure TP_Transportadora

        Dim CNPJ As String
        Dim CPF As String
        Dim xRazSoc As String
        Dim IE As String
        Dim xEnder As String
        Dim xMun As String
        Dim UF As String
        ''' <summary>
        ''' A new TP_Transportadora starts at 0, which is EMITENTE, not SEM_FRETE. A note with no
        ''' transport must set SEM_FRETE explicitly.
        ''' </summary>
        Dim modFrete As Type_NFE_Mod_Frete
        Dim xPlaca As String
        Dim xUFPlaca As String
        Dim QtdVol As Integer
        Dim xEspecie As String
        Dim xMarca As String
        Dim nVol As Integer
        Dim xVolume As String
        Dim PesLiq As Decimal
        Dim PesBrt As Decimal
        Dim RNTC As String
        Dim ANTT As String

    End Structure

    ''' <summary>
    ''' The values are not contiguous: 3 to 8 are unused and 9 means no transport, so do not treat
    ''' the enum as a 0-based index. VB accepts any Integer cast to this type, so a stored value
    ''' outside 0, 1, 2 and 9 is not rejected.
    ''' </summary>
    Public Enum Type_NFE_Mod_Frete
        EMITENTE = 0
        DESTINATARIO = 1
        TERCEIROS = 2
        'Modo de Transporte    N01    1-1    [0] Por conta e risco do emitente
        '   [1] Por conta e risco do destinatário
        '   [2] Por conta e risco de terceiros
        '   [9] Sem Transporte
        SEM_FRETE = 9
    End Enum

    ''' <summary>
    ''' A new instance starts with every flag False, STT_NFE and Cod_Retorno at 0 and the strings as
    ''' Nothing. Nfe_Autorizada therefore stays False until something sets it.
    ''' </summary>
    Public Structure tp_stt

        Dim STT_NFE As Integer
        Dim Assinar As Boolean
        Dim Validar As Boolean
        Dim GerarLote As Boolean
        Dim EnviarLote As Boolean
        Dim Ret_proc As Boolean    'verifica há resposta
        Dim Ret_Nfe As Boolean    'verifica o status da NFe
        Dim Protocolar As Boolean
        Dim Valid_prot As Boolean
        Dim Email As Boolean
        Dim Arquivo As Boolean
        Dim ArquivoBD As Boolean
        Dim slog As String
        Dim SmensErro As String
        Dim Nfe_Autorizada As Boolean
        Dim Cod_Retorno As Long
        Dim Faturada As Boolean
        Dim Motivo As String
        Dim Retorno As String
    End Structure

    Public Structure Tp_LcNfe
        Dim Assinado As String
        Dim Lote As String
        Dim Enviado As String
        Dim Protocolado As String
        Dim ArqPDF As String
        Dim Rec_Prot As String ' recuperar o protocolo
        Dim Rec_Sit As String ' recuperar a situação caso nao localize o protocolo
        Dim Rec_lote As String ' recuperar o lote caso nao localize o protocolo
        Dim Arquivado As String
        Dim FolderAQR As String
        Dim NomeARQ As String
        Dim Cancelado As String
    End Structure

    Public Structure TP_Duplicatas
        Dim ID As Integer
        Dim snDup As String
        Dim dVenc As DateTime
        Dim vDup As Decimal
    End Structure

    Public Structure TP_Fat
        Dim nFat As String
        Dim vOrig As Decimal
        Dim vLiq As Decimal
        ''' <summary>
        ''' Like Det, this is Nothing until a list is assigned. A copied TP_Fat points at the same
        ''' list, so an instalment added through one copy shows in every copy.
        ''' </summary>
        Dim Parcelas1 As IList(Of TP_Duplicatas)
    End Structure

    Public Structure TP_InfAdd
        Dim infAdic As String
        Dim InfCPL As String

    End Structure

    Public Structure TP_Prot
        Dim tpAmb As Integer
        Dim VerAplic As String
        Dim chNFe As String
        Dim dhRecbto As String
        Dim nprot As String
        Dim digVal As String
        Dim cStat As Integer
        Dim xMotivo As String
    End Structure


    Public Structure TP_Total
        Dim VlBCIcms As Decimal
        Dim VlIcms As Decimal
        Dim VlBCIcmsST As Decimal
        Dim vlBCST As Decimal
        Dim vlIcmsST As Decimal
        Dim vlProd As Decimal
        Dim vlFrete As Decimal
        Dim vlSeg As Decimal
        Dim vlDesc As Decimal
        Dim vlII As Decimal
        Dim vlIPI As Decimal
        Dim VlPis As Decimal
        Dim VlCofins As Decimal
        Dim vlOutros As Decimal
        Dim VlTotNF As Decimal
        Dim vServ As Decimal
        Dim vlBCIss As Decimal
        Dim vIss As Decimal
        Dim VPisServ As Decimal
        Dim vCofinsServ As Decimal

    End Structure

    ''' <summary>
    ''' TP_Nfe is a value type. Assigning or passing it copies every nested structure, but Det and
    ''' Fat.Parcelas1 are list references, so all copies still share the same item and instalment
    ''' lists.
    ''' </summary>
    Public Structure TP_Nfe
        Dim IDE As TP_IDE
        Dim Emit As TP_Emitente
        Dim Dest As TP_Destinatario
        Dim Fat As TP_Fat
        Dim Tranp As TP_Transportadora
        ''' <summary>
        ''' This stays Nothing until a list is assigned, so code that walks the items must assign it
        ''' first or test for Nothing.
        ''' </summary>
        Dim Det As IList(Of TP_Produto)
        Dim Total As TP_Total
        Dim InfAdd As TP_InfAdd
        Dim Prot As TP_Prot
        Dim Stt As tp_stt
        Dim Locais As Tp_LcNfe
    End Structure


End Module
