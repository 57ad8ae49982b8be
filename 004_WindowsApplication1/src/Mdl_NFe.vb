Imports System
Imports SyroVo.GerarNFe
Imports SyroVo.NFeConstante
Imports SyroVo.XmlNFe
Imports System.IO
Imports Microsoft.Win32

Module Mdl_NFe
    ''' <summary>
    ''' NFE is the one module-wide invoice; every loader, totalizer and the registry setup below
    ''' read or write this single instance, so only one invoice can be assembled at a time.
    ''' </summary>
    Public DTB As TPDTB
    Public NFE As TP_Nfe
    Public bContinuaNfe As Boolean
    Public Structure TPDTB
        Dim cUF As Integer
        Dim cMun As String
    End Structure
    '!Tipos de produto contidos no sistema.
    Public Enum Tppro As Integer
        PA = 1
        SA = 2
        MP = 3
        OM = 4
        AV = 5
        DC = 6
    End Enum
    '!Finalidade da emissão da NFE, não possuímos todas opções.
    Public Enum type_NFE_Finalidade As Integer
        Normal = 1
        Complementar = 2
        Ajuste = 3
        '!Valores novos
        Credito_ICMS = 99
        Complementar_ICMS = 98
        Complementar_ICMSST = 97
        Complementar_IPI = 96
    End Enum
    '!Formas de emissão da NFE.
    Public Enum type_NFE_TPEmissao As Integer
        'Ñ ALTERAR - Padrão SEFAZ 1,2,3 ...
        Normal = 1
        contingência_FS = 2
        contingência_SCAN = 3
        Contingência_DPEC = 4
        Contingência_FS_DA = 5
    End Enum

    Public Enum type_NFE_TPimp As Integer
        Retrato = 1
        Paisagem = 2

    End Enum

    ''' <summary>
    ''' Nfe_Config_Ambientes_v2 writes this number to the registry and uses 2 as its fallback, which
    ''' matches Homologacao.
    ''' </summary>
    Public Enum Type_Ambiente As Integer
        Homologacao = 2
        Producao = 1
    End Enum

    Public Enum type_NFE_Mod_Frete As Integer
        EMITENTE = 0
        DESTINATARIO = 1
        TERCEIROS = 2
        SEM_FRETE = 9
    End Enum

    Public Enum Type_NFE_ModBCST As Integer
        Prec_tab_Max = 0
        Lista_Neg = 1
        Lista_Pos = 2
        Lista_Neutra = 3
        Marg_Vlr_Agreg = 4
        Pauta_Vlr = 5
    End Enum

    ''' <summary>
    ''' The same member names carry different numbers than in Type_NFE_ModBCST (Marg_Vlr_Agreg is 0
    ''' here and 4 there; Prec_tab_Max is 2 here and 0 there). Converting one enum to the other by
    ''' value gives the wrong mode.
    ''' </summary>
    Public Enum Type_NFE_ModBC As Integer
        Marg_Vlr_Agreg = 0
        Pauta_Vlr = 1
        Prec_tab_Max = 2
        Vlr_Oper = 3
    End Enum
    Public Enum Type_NotaFES As Integer

        Entrada = 2
        Saida = 1

    End Enum
    Public Enum Type_NFE_MotDescICMS As Integer
        Taxi = 1
        Deficiente_Fisico = 2
        Prod_Agrop = 3
        Frotista_Loc = 4
        Diplomatico_Consular = 5
        UTL_Mot_AM_CONTRAN = 6
        SUFRAMA = 7
        VD_Org_Pub = 8
        OUTROS = 9
    End Enum
    Public Enum Type_nfe_IdOrige As Integer
        Nacional = 0
        Estrangeira_Import_Direta = 1
        Estrangeira_Import_Adq_Merc_Interno = 2

    End Enum


#Region "Structs da Nota"
    '!---------------------------------------------------
    '!Definimos TP_Total, TP_Produto, Tp_LcNfe
    '!TP_fat, stru_Endereco, tp_stt, TP_Prot e TP_IDE

    '!Endereco
    '!Recebimento temporário do endereço do emitente, transportadora, tomador ou de
    '!destinatários
    Public Structure stru_Endereco
        Dim sLgr As String
        Dim nro As String
        Dim sComplEnd As String
        Dim sBairro As String
        Dim cMun As Long
        Dim sMun As String
        Dim UF As String
        Dim CEP As String
        Dim cPais As Integer
        Dim sPais As String

        Dim sCNPJ As String
        Dim Endereco As String

    End Structure

    Public Structure tp_stt
        '!Legenda de saída do programa, a qual serve para indicar campos importantes a serem
        '!analisados nas funções internas de verificação
        Dim STT_NFE As Integer
        Dim Assinar As Boolean
        Dim Validar As Boolean
        Dim GerarLote As Boolean
        Dim EnviarLote As Boolean
        Dim Ret_proc As Boolean
        Dim Ret_Nfe As Boolean
        Dim Protocolar As Boolean
        Dim Valid_prot As Boolean
        Dim Email As Boolean
        Dim Arquivo As Boolean
        Dim ArquivoBD As Boolean
        Dim slog As String
        Dim SmensErro As String

        '!------------------
        Dim Nfe_Autorizada As Boolean
        Dim Cod_Retorno As Long
        Dim Faturada As Boolean
        Dim Motivo As String
        Dim Retorno As String

    End Structure
    '!Possuímos aqui a estrutura principal da NFE, que serve para transportar todas as informações
    '!pertinentes ao processo de geração de notas.
    Public Structure TP_Nfe
        Dim IDE As TP_IDE

        '!Possui tanto CPF como CNPJ.
        Dim Emit As TP_Emitente
        '!Demonstra informações do tipo cadastro pertinentes ao destinatário da nota.
        '!Possui TPFor ("C") que deve e pode ser utilizado para campos do tipo Select Case("1" ou "2")
        Dim Dest As TP_Destinatario

        '!O Struct TP_fat determina informações pertinentes del que fatura a nota.
        Dim Fat As TP_Fat

        '!O struct TP_Transportadora serve para receber dados de transporte.
        Dim Tranp As TP_Transportadora
        ''' <summary>
        ''' The totalizers below iterate Det only; items placed in Iten2 are not counted in any
        ''' total.
        ''' </summary>
        Dim Iten2() As TP_Produto

        ''' <summary>
        ''' Det must be assigned a list before any NFE_SOMA_ or NFE_Soma_ function runs, or their
        ''' For Each fails on Nothing.
        ''' </summary>
        Dim Det As IList(Of TP_Produto) 'Classe matricial

        Dim Total As TP_Total

        '!Para acoplar informações adicionais necessárias na Nota Fiscal, trazemos o
        '!Struct TP_InfAdd
        Dim InfAdd As TP_InfAdd

        Dim Prot As TP_Prot
        Dim Stt As tp_stt
        '!O struct Locais serve para poder exportar para os diretórios da máquina
        '!essa informação, a qual será dividida em pastas para arquivo de NFE.
        Dim Locais As Tp_LcNfe
    End Structure

    Public Structure TP_IDE
        '!Possui dados de identificação do emitente da Nota Fiscal
        Dim ide As String
        ''' <summary>
        ''' cdUF and Serie are Byte, so they hold only 0 to 255. Zero is read as unset by the
        ''' registry setup, which then writes a default instead.
        ''' </summary>
        Dim cdUF As Byte
        Dim natOp As String
        Dim CFOP As String
        Dim cdfpg As Byte
        Dim mode As Integer
        Dim Serie As Byte
        '?nunNF - q representa o número gerado Pelo E-commerce
        Dim nunNF As Long
        Dim cdNF As Long
        Dim dtEmi As String
        Dim dtSaiEnt As String
        Dim TPNF As Type_NotaFES
        Dim cdMunFG As Long
        Dim tpImp As type_NFE_TPimp
        Dim cDV As Integer
        Dim tpAmb As Type_Ambiente
        Dim FinNfe As type_NFE_Finalidade
        Dim tpEmis As type_NFE_TPEmissao
        Dim tpEmis2 As type_NFE_TPEmissao

        Dim procEmi As Long
        Dim VerProc As String
        Dim versao As String
        Dim NFref As String
        Dim ID_Chave As String
        Dim numero_nfe_gerado As String
        Dim lot_nrlote As Long
        Dim Lot_NmLote As String
        Dim lot_nrrecibo As String
        Dim PROTOCOLO As String
        Dim DT_Prot As String
        Dim Ped_cliente As String
        Dim Chave_Cont As String
        Dim dhCont As String
        Dim xJust As String
        '?Compativel com Banco de Dados
        Dim ID_LVF As Integer
    End Structure
    '!Se refere aos dados de emissão da Nota Fiscal
    Public Structure TP_Emitente

        Dim CNPJ As String
        Dim CPF As String
        '!Razão social
        Dim xRazSoc As String
        '!Nome fantasia
        Dim xFant As String

        Dim xLgr As String
        Dim nro As String
        Dim xComplEnd As String
        Dim xBairro As String

        Dim cMun As Long
        Dim xMun As String
        Dim UF As String
        Dim CEP As String
        Dim cPais As Integer
        Dim xPais As String
        Dim fone As String

        Dim IE As String
        Dim IEST As String
        Dim IM As String
        Dim CNAE As String
        Dim CRT As Integer

    End Structure
    '!Define os dados pertinentes à “Fatura ou duplicata”.
    Public Structure TP_Fat
        Dim nFat As String
        Dim vOrig As Decimal
        Dim vLiq As Decimal

        'Duplicata
        Dim Parcelas As IList(Of TP_Duplicatas)

    End Structure

    Public Structure TP_Produto
        '!Possui informações pertinentes ao produto no ordenamento geral. Exemplo: identidade,
        '!medidas, alíquota. Apresenta impostos e suas aliquotas pré-definidas para o produto.
        Dim ID As Long
        Dim Codpro_Interno As String
        Dim cProd As String

        '!N EH Unico para cada produto - MELHOR USAR COM COD BARRA PADRAO ASSIM CADA UNIDADE SERIA UMA EAN
        Dim cEAN As String
        Dim xProd As String
        Dim cdNCM As String
        '?Excessão da TIPI - Tabela de Incidência
        Dim ExTIPI As String
        '!Gênero: Nome social do produto
        Dim genero As String
        '?CFOP - QUEM ERA NO 1.0 Tipo de Transação  - OPERAÇÃO 6.102
        Dim CFOP As String
        Dim uCOM As String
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
        '!Tipo de Origem do Produto
        Dim IdOrig As Type_nfe_IdOrige

        Dim Icms_CST As String
        '!Informação de modo de desconto de ICMS segundo o CST informado
        Dim Icms_modBC As Type_NFE_ModBC
        Dim Icms_VlBC As Decimal
        Dim Icms_Aliq As Decimal
        Dim Icms_Vlr As Decimal
        Dim motDescICMS As Type_NFE_MotDescICMS

        '!O modo de base de cálculo se define mediante o Inteiro enumerado nas enum´s do ICMS
        '!modBCST como modo de cálculo da Base de cálculo, PODEN, VlrBC Somado, Valor base,
        '!% VlrBC de cálculo (Redução) e o VLRBC para cálculo, Aliquota do ST, Valor ST
        Dim modBCST As Type_NFE_ModBCST
        Dim pMVAST As Decimal
        Dim pRedBCST As Decimal
        Dim ICMS_vlBCST As Decimal
        Dim pICMSST As Decimal
        Dim ICMS_vlr_ST As Decimal
        Dim pRedBC As Decimal
        Dim IPI_CST As String
        Dim IPI_VlBC As Decimal
        Dim IPI_Aliq As Decimal
        Dim IPI_Vlr As Decimal

        Dim IPI_CENQ As String
        '!Define o valor da base de cálculo. (Utilizado somente em NFE´s de Importação)
        '!Valor da despesa aduaniera -> Deve ser utilizada apenas em caso em que o valor
        '!não seja incluso no VlrTotProd.
        Dim VBCII As Decimal
        Dim vDespAdu As Decimal
        Dim VII As Decimal
        Dim vIOF As Decimal


        '!PIS: Programa de Integração Social
        '!COFINS: Contribuição para o Financiamento da Seguridade Social

        Dim PIS_CST As String
        Dim PIS_VBC As Decimal
        Dim PIS_Aliq As Decimal
        '!PIS_VLr : Situação no qual o PIS é calculado por porcentagem da BC
        Dim PIS_VLr As Decimal

        Dim vAliqProdPis As Decimal

        '!(Financiamento da Seguridade Social)
        Dim COFINS_CST As String

        '!Base de cálculo
        Dim COFINS_VBC As Decimal
        Dim COFINS_pCOFINS As Decimal

        Dim COFINS_vCOFINS As Decimal

        Dim COFINS_valiqProd As Decimal
        '********************************************************************************************

        Dim ISSQN_vBC As Decimal
        Dim ISSQN_vAliq As Decimal
        Dim ISSQN_vISSQN As Decimal
        Dim ISSQN_cMunFG As String
        Dim ISSQN_cListServ As String
        Dim ISSQN_cSitTrib As String

        ''******************** campos Obsoletos ********************************************
        '!Localização de campos obsoletos abaixo

        '!*********************************************************************************
        Dim COFINSST_VBC As Decimal
        Dim COFINSST_pCOFINS As Decimal
        Dim COFINSST_qBCProd As Decimal
        Dim COFINSST_vAliqProd As Decimal
        Dim COFINSST_vCOFINS As Decimal

        '!PIS
        Dim PISST_vBC As Decimal
        Dim PISST_pPIS As Decimal
        Dim PISST_qBCProd As Decimal
        Dim PISST_vAliqProd As Decimal
        Dim PISST_vPIS As Decimal

        Dim CSOSN As String
        '?% Crédito de ICMS Simples
        Dim pCredIcmsSN As Decimal
        Dim vCredIcmsSN As Decimal
        Dim infAdProd As String
        Dim idServ As Boolean
        Dim idTot As Integer
        Dim TP_Pro As Tppro

    End Structure

    Public Structure Tp_LcNfe
        Dim Assinado As String
        Dim Lote As String
        Dim Enviado As String
        Dim Protocolado As String
        Dim ArqPDF As String
        Dim Rec_Prot As String
        Dim Rec_Sit As String
        Dim Rec_lote As String
        Dim Arquivado As String
        Dim FolderAQR As String
        Dim NomeARQ As String
        Dim Cancelado As String
    End Structure

    Public Structure TP_Prot
        'Protocolo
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

    Public Structure TP_Destinatario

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

        ''*****  Nota Prazos de Pagamento Tag <cobr><indPag>
        Dim DiasFAT As String

        '!Percentual de Redução de Base de Cálculo - usando como desconto na fatura final
        Dim RedIcms As Decimal

        ''******* Endereço de Entrega  **** PODE ! Tag
        Dim Endereco_Ent As stru_Endereco
        Dim Endereco_Cob As stru_Endereco
        '**************************************************** FIM  ENTREGA/COBRANÇA
        '********************** DADOS DE RELACIONAMENTO COM O PISCOFIN ************************
        Dim Cred_PisCofins As Boolean

    End Structure
    '!Duplicatas dentro da fatura
    Public Structure TP_Duplicatas
        Dim ID As Integer
        Dim snDup As String
        '? Data de Vencimento
        Dim dVenc As Date
        Dim vDup As Decimal

    End Structure

    '!Serve para receber se a nota será usada com transportadora ou será retirada no pedido
    Public Structure TP_Transportadora
        Dim CNPJ As String
        Dim CPF As String
        Dim xRazSoc As String

        Dim IE As String

        Dim xEnder As String
        Dim xMun As String
        Dim UF As String
        Dim modFrete As Type_NFE_Mod_Frete
        Dim xPlaca As String
        Dim xUFPlaca As String

        '?Por volumes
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
    '!Informações adicionais (Uso interno)

    Public Structure TP_InfAdd
        Dim infAdic As String
        Dim InfCPL As String

    End Structure
#End Region


    ''' <summary>
    ''' Checks that the CFOP's first digit matches whether the operation stays inside one state or
    ''' crosses states. On a mismatch it shows a message box itself and returns False, so callers
    ''' only need to act on the result.
    ''' </summary>
    Public Function Valida_CFOP_UF(ByVal CFOP As String, _
                                   ByVal UF_origem As String, _
                                   ByVal UF_destino As String) As Boolean
        Dim msg As String
        Try

            ' A Nothing CFOP also compares equal to String.Empty in VB, so it returns False here
            ' without any message.
            If CFOP = String.Empty Then
                Return False
            End If
            ' UCase makes the state comparison case-insensitive, so "sp" and "SP" count as the
            ' same state.
            If UCase(UF_destino) = UCase(UF_origem) Then
                ' The one-character string is compared with a number, so it is converted to a
                ' number first. A non-digit first character makes the conversion throw, and the
                ' Catch rethrows it to the caller. Example: origin SP, destination SP, CFOP "5102"
                ' passes; CFOP "6102" shows the message and returns False.
                If Mid(CFOP, 1, 1) = 1 Then

                ElseIf Mid(CFOP, 1, 1) = 5 Then
                Else
                    msg = "Unidade federal do destinatário (" & UF_destino _
                        & ") Requer CFOP de OPERAÇÂO Dentro DO ESTADO!"
                    MsgBox(msg)
                    Return False
                End If
            Else
                ' Across states only first digits 7, 6, 3 and 2 pass. A CFOP starting with 7 is
                ' rejected when both states are equal, because that branch accepts only 1 and 5.
                Select Case Mid(CFOP, 1, 1)
                    Case 7

                    Case 6, 2, 3
                    Case Else
                        msg = "Unidade federal do destinatário (" & UF_destino _
                        & ") Requer CFOP de OPERAÇÃO FORA DO ESTADO!"
                        MsgBox(msg)
                        Return False
                End Select

            End If
            ' Reaching here means the digit fit the branch; an empty destination state is treated
            ' like any other state string.
            Return True
        Catch ex As Exception
            Throw ex


        End Try
    End Function

    '!Carrega informações do Emitente
    Public Sub Nfe_Carrega_Emitente()

        ' These are sample values. cMun and cPais receive strings that VB converts to numbers, and
        ' fone receives a number converted to a string, so a non-numeric text in a numeric field
        ' throws at assignment.
        NFE.Emit.CNPJ = "72795131000113"
        NFE.Emit.xRazSoc = "sua empresa LTDA"
        NFE.Emit.xFant = "sua empresa"
        NFE.Emit.xLgr = "avenida de teste"
        NFE.Emit.nro = "nro"
        NFE.Emit.xComplEnd = ""
        NFE.Emit.xBairro = "bairro"
        NFE.Emit.cMun = "3518800"
        NFE.Emit.xMun = "guarulhos"              ' nome do município
        NFE.Emit.UF = "SP"
        NFE.Emit.CEP = "07230260"
        NFE.Emit.cPais = "1058"
        NFE.Emit.xPais = "Brasil"
        NFE.Emit.fone = 1199999999
        NFE.Emit.IE = "isenta"
        NFE.Emit.IEST = ""
        NFE.Emit.IM = ""
        NFE.Emit.CNAE = ""
        NFE.Emit.CRT = 3

    End Sub
    '!Prepara informações do Destinatário, conforme necessidade do sistema.
    Public Sub NFe_Carrega_cliente_completo(ByVal cod As Long, Optional ByVal Bvalid As Boolean = True)
        ' vem pela Operação - New
        Try
            ' The cod and Bvalid arguments do not affect what is loaded; the destinatário always
            ' gets the same sample data.
            NFE.Dest.TPFor = "C"
            NFE.Dest.ID = 1

            NFE.Dest.sCNPJ = "999999990001-91"
            NFE.Dest.sRazSoc = "cliente de teste"
            NFE.Dest.sFant = "cliente de teste"

            NFE.Dest.Endereco.sLgr = "endereço de teste"
            NFE.Dest.Endereco.nro = "nro"
            NFE.Dest.Endereco.sComplEnd = ""
            NFE.Dest.Endereco.sBairro = "Bairro"
            NFE.Dest.Endereco.sMun = "Cidade"
            NFE.Dest.Endereco.UF = "UF"
            NFE.Dest.Endereco.CEP = "07180010"

            NFE.Dest.Endereco.cPais = "1058"
            NFE.Dest.Endereco.sPais = "Brasil"

            NFE.Dest.sfone = "1199999999"
            NFE.Dest.sIE = "isenta"
            NFE.Dest.sIESUF = ""
            ' An IE SUFRAMA of "0" is normalized to empty, so later checks only need to test for
            ' an empty string.
            If NFE.Dest.sIESUF = "0" Then
                NFE.Dest.sIESUF = String.Empty
            End If
            NFE.Dest.Email = "email@nfe.com.br"
            '!Zonas Francas
            NFE.Dest.RedIcms = 0@
            ' Any country code other than 1058 is treated as abroad: UF, municipality code and
            ' municipality name are overwritten. For a domestic address Endereco.cMun gets the
            ' sample municipality code (the CEP's city).
            If NFE.Dest.Endereco.cPais = 1058 Then
                NFE.Dest.Endereco.cMun = "3518800"
            Else
                NFE.Dest.Endereco.UF = "EX"
                NFE.Dest.Endereco.cMun = "9999999"
                NFE.Dest.Endereco.sMun = "EXTERIOR"

            End If

        Catch ex As Exception
            ' Errors are only shown, not rethrown, so the caller continues with NFE.Dest possibly
            ' half filled.
            MsgBox(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Each totalizer sums one TP_Produto field over Det. An empty list returns 0, and Decimal
    ''' keeps cents exact. Example: items with dvlTotProd 10.50 and 4.25 give 14.75.
    ''' </summary>
    Public Function NFE_SOMA_Produto() As Decimal
        NFE_SOMA_Produto = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_SOMA_Produto += PR.dvlTotProd
        Next

    End Function

    Public Function NFE_SOMA_Frete() As Decimal
        NFE_SOMA_Frete = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_SOMA_Frete += PR.vlFrete
        Next

    End Function

#Region "Criação de Totalizadores"

    Public Function NFE_SOMA_Seguro() As Decimal
        NFE_SOMA_Seguro = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_SOMA_Seguro += PR.vlSeguro
        Next

    End Function

    Public Function NFE_SOMA_Desc() As Decimal
        NFE_SOMA_Desc = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_SOMA_Desc += PR.VlDescSuf
        Next

    End Function
    Public Function NFE_SOMA_bc_Icms() As Decimal
        NFE_SOMA_bc_Icms = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_SOMA_bc_Icms += PR.Icms_VlBC
        Next

    End Function
    Public Function NFE_SOMA_BC_Icms_ST() As Decimal
        NFE_SOMA_BC_Icms_ST = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_SOMA_BC_Icms_ST += PR.ICMS_vlBCST
        Next

    End Function
    Public Function NFE_SOMA_Icms() As Decimal
        NFE_SOMA_Icms = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_SOMA_Icms += PR.Icms_Vlr
        Next
    End Function
    Public Function NFE_SOMA_Icms_ST() As Decimal
        NFE_SOMA_Icms_ST = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_SOMA_Icms_ST += PR.ICMS_vlr_ST
        Next

    End Function

    Public Function NFE_Soma_Pis() As Decimal
        NFE_Soma_Pis = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_Soma_Pis += PR.PIS_VLr
        Next

    End Function

    Public Function NFE_Soma_Cofins() As Decimal
        NFE_Soma_Cofins = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_Soma_Cofins += PR.COFINS_vCOFINS
        Next

    End Function
    Public Function NFE_Soma_Outras() As Decimal
        NFE_Soma_Outras = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_Soma_Outras += PR.vlOutDesp
        Next

    End Function
    Public Function NFE_SOMA_BC_IPI() As Decimal
        NFE_SOMA_BC_IPI = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_SOMA_BC_IPI += PR.IPI_VlBC
        Next

    End Function
    Public Function NFE_SOMA_vlr_IPI() As Decimal
        NFE_SOMA_vlr_IPI = 0@
        For Each PR As TP_Produto In NFE.Det
            NFE_SOMA_vlr_IPI += PR.IPI_Vlr
        Next

    End Function
#End Region
    '!Estabelece campos para criação do registro do Windows (Servirá para distribuição de Caminhos de arquivos em máquinas
    '!Que serão utilizadas como servidoras.


    Public Sub Nfe_Config_Ambientes_v2()
        ' tpAmb is set to Homologacao before anything is read, so the Ambiente value written below
        ' is always 2 and the Producao branch further down is not taken on this path.
        NFE.IDE.tpAmb = Type_Ambiente.Homologacao
        ' CreateDirectory also creates missing parent folders and does nothing for folders that
        ' already exist, so running this sub again is harmless.
        System.IO.Directory.CreateDirectory(Application.StartupPath & "\nfe\arquivos\")
        System.IO.Directory.CreateDirectory(Application.StartupPath & "\nfe\arquivos\assinado\")
        System.IO.Directory.CreateDirectory(Application.StartupPath & "\nfe\arquivos\gerados\")
        System.IO.Directory.CreateDirectory(Application.StartupPath & "\nfe\arquivos\enviado\")
        System.IO.Directory.CreateDirectory(Application.StartupPath & "\nfe\arquivos\procnfe\")
        System.IO.Directory.CreateDirectory(Application.StartupPath & "\nfe\lotes\transmitidos\")
        System.IO.Directory.CreateDirectory(Application.StartupPath & "\nfe\retornos\")

        Dim regKey As RegistryKey
        Dim sPath As String = Application.StartupPath
        ' Settings live under the current user's hive, so each Windows user on the machine gets a
        ' separate copy. The key is created when it is missing.
        regKey = Registry.CurrentUser.OpenSubKey("nfe", True)
        If regKey Is Nothing Then
            regKey = Registry.CurrentUser.CreateSubKey("nfe")
        End If
        ' IIf evaluates both of its arguments and returns Object. CStr stores the result as a
        ' string value, and zero falls back to 1 for Modelo and Serie.
        regKey.SetValue("Modelo", CStr(IIf(NFE.IDE.mode <> 0, NFE.IDE.mode, 1))) '1 - NFe

        regKey.SetValue("Serie", CStr(IIf(NFE.IDE.Serie <> 0, NFE.IDE.Serie, 1))) 'Será necessário atribuir no formulário de nota
        regKey.SetValue("DataPacket", sPath + "\nfe\NfeDataPacket.xtr")

        regKey.SetValue("DanfeLogo", sPath + "\nfe\logo.jpg")
        ' Unlike the other paths, schemas is stored relative rather than prefixed with the startup
        ' folder, so readers resolve it against their own working directory.
        regKey.SetValue("schemas", "nfe\schemas\")

        regKey.SetValue("DanfeInfo", "Projeto Integração Nf-e")
        ' An empty or Nothing UF compares equal to "", so either one falls back to "SP".
        regKey.SetValue("UnidadeFederada", IIf(NFE.Emit.UF <> "", NFE.Emit.UF, "SP"))

        regKey.SetValue("UnidadeFederadaCodigo", CStr(IIf(NFE.IDE.cdUF <> 0, NFE.IDE.cdUF, 35))) '35 - SP

        regKey.SetValue("Ambiente", CStr(IIf(NFE.IDE.tpAmb <> 0, NFE.IDE.tpAmb, 2)))

        regKey.SetValue("NoSerieCertificado", "xxxx")

        ' The CNPJ is stored with non-digits removed when set. The fallback literal is written as
        ' is and does not equal the CNPJ loaded by Nfe_Carrega_Emitente.
        regKey.SetValue("CNPJ", IIf(NFE.Emit.CNPJ <> "", Mdl_Funcoes.OnlyNumeros(NFE.Emit.CNPJ), "72795231000113"))

        ' AtivaTrace, TipoDanfe and TotalizarCfop are passed as Integer and are stored as numeric
        ' registry values, while the IIf-based entries are stored as strings. Readers must expect
        ' both types.
        regKey.SetValue("AtivaTrace", 0)
        regKey.SetValue("VerProc", CStr(IIf(NFE.IDE.VerProc <> "", NFE.IDE.VerProc, "2.00")))
        regKey.SetValue("PathPrincipal", sPath)
        regKey.SetValue("TipoDanfe", 1)

        regKey.SetValue("TotalizarCfop", 0)
        regKey.SetValue("DataPacketFormSeg", sPath + "\nfe\NFeFormSeguranca.xtr")
        ' The web service addresses depend on two things: the environment picks the production or
        ' homologation host, and VerProc picks the service set.
        If NFE.IDE.tpAmb = Type_Ambiente.Producao Then
            ' Only a VerProc of exactly "1.10" selects the first set. Any other value, including
            ' empty (for which "2.00" was written above), selects the services with the 2 suffix.
            If NFE.IDE.VerProc = "1.10" Then


                regKey.SetValue("NfeCancelamento", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento.asmx")
                regKey.SetValue("NfeConsultaProtocolo", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta.asmx")
                regKey.SetValue("NfeInutilizacao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao.asmx")
                regKey.SetValue("NfeRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao.asmx")
                regKey.SetValue("NfeRetRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao.asmx")
                regKey.SetValue("NfeStatusServico", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico.asmx")
                regKey.SetValue("NfeConsultaNF", "https://nfe.fazenda.sp.gov.br/nfeweb/services/cadconsultacadastro.asmx")

            Else
                regKey.SetValue("NfeCancelamento", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento2.asmx")

                regKey.SetValue("NfeConsultaProtocolo", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta2.asmx")

                regKey.SetValue("NfeInutilizacao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao2.asmx")

                regKey.SetValue("NfeRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao2.asmx")

                regKey.SetValue("NfeRetRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao2.asmx")
                regKey.SetValue("NfeStatusServico", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico2.asmx")
                regKey.SetValue("NfeConsultaNF", "https://nfe.fazenda.sp.gov.br/nfeWEB/services/cadconsultacadastro2.asmx")


            End If
        Else
            ' In homologation the same VerProc rule applies. Every key is rewritten on each run,
            ' so switching environment or VerProc replaces all seven addresses together.
            If NFE.IDE.VerProc = "1.10" Then
                regKey.SetValue("NfeRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao.asmx")
                regKey.SetValue("NfeRetRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao.asmx")
                regKey.SetValue("NfeCancelamento", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento.asmx")
                regKey.SetValue("NfeInutilizacao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao.asmx")
                regKey.SetValue("NfeStatusServico", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico.asmx")
                regKey.SetValue("NfeConsultaNF", "https://homologacao.nfe.fazenda.sp.gov.br/nfeWEB/services/cadconsultacadastro.asmx")
                regKey.SetValue("NfeConsultaProtocolo", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta.asmx")

            Else
                regKey.SetValue("NfeRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao2.asmx")
                regKey.SetValue("NfeRetRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao2.asmx")
                regKey.SetValue("NfeCancelamento", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento2.asmx")
                regKey.SetValue("NfeInutilizacao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao2.asmx")
                regKey.SetValue("NfeStatusServico", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico2.asmx")
                regKey.SetValue("NfeConsultaNF", "https://homologacao.nfe.fazenda.sp.gov.br/nfeWEB/services/cadconsultacadastro2.asmx")
                regKey.SetValue("NfeConsultaProtocolo", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta2.asmx")

            End If
        End If
        regKey.Close()

    End Sub


End Module
