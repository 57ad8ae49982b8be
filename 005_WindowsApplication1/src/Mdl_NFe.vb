' Holds the one NF-e document being built and the helpers that work on it. Structures and enums
' give one value type per section of the note, and a CFOP check compares the first digit with the
' origin and destination states. Two loaders fill the emitter and the recipient with fixed sample
' data, per-item sums walk NFE.Det, and a configuration routine creates the working folders and
' writes service settings to the current user's registry. Every routine reads or writes the shared
' NFE variable, so call order matters. The loaders set the Emit.UF and Emit.CNPJ values that the
' configuration copies into the registry, and NFE.Det must hold a list before any sum runs.
Imports System.IO


Module Mdl_NFe

    Public DTB As TPDTB
    Structure TPDTB
        Dim cUF As Integer
        Dim cMun As String
    End Structure

    ''' <summary>
    ''' The single document shared by every routine here. As a module field it lives for the whole
    ''' run and keeps whatever the last caller stored, so one note's data carries over into the next
    ''' unless the caller resets it.
    ''' </summary>
    Public NFE As TP_Nfe

    Public bContinuaNfe As Boolean
    ''' <summary>
    ''' Root of the document. Because it is a structure, its reference-typed members such as Det,
    ''' Iten2 and Fat.Parcelas start as Nothing, so a caller must assign a list to Det before the
    ''' NFE_SOMA functions iterate it.
    ''' </summary>
    Structure TP_Nfe
        Dim IDE As TP_IDE
        Dim Emit As TP_Emitente
        Dim Dest As TP_Destinatario
        Dim Fat As TP_Fat
        Dim Tranp As TP_Transportadora
        Dim Iten2() As TP_Produto
        ''' <summary>
        ''' Det is the list every NFE_SOMA total walks, while the Iten2 array is read by none of
        ''' them.
        ''' </summary>
        Dim Det As IList(Of TP_Produto)
        Dim Total As TP_Total
        Dim InfAdd As TP_InfAdd
        Dim Prot As TP_Prot
        Dim Stt As tp_stt
        Dim Locais As Tp_LcNfe
    End Structure
    Structure tp_stt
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
        Dim Nfe_Autorizada As Boolean
        Dim Cod_Retorno As Long
        Dim Faturada As Boolean
        Dim Motivo As String
        Dim Retorno As String
    End Structure
    Structure Tp_LcNfe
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

    ''' <summary>
    ''' Filled by NFe_Carrega_cliente_completo, where Endereco.cPais decides whether the UF and city
    ''' fields take domestic or abroad values. That loader leaves Endereco_Ent and Endereco_Cob at
    ''' their defaults.
    ''' </summary>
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
        Dim Cred_PisCofins As Boolean
    End Structure

    ''' <summary>
    ''' One installment inside TP_Fat.Parcelas, a list that stays Nothing until a caller assigns
    ''' one.
    ''' </summary>
    Structure TP_Duplicatas
        Dim ID As Integer
        Dim snDup As String
        Dim dVenc As DateTime
        Dim vDup As Decimal
    End Structure

    Structure TP_Emitente
        Dim CNPJ As String
        Dim CPF As String
        Dim xRazSoc As String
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

    Structure TP_Fat
        Dim nFat As String
        Dim vOrig As Decimal
        Dim vLiq As Decimal
        Dim Parcelas As IList(Of TP_Duplicatas)
    End Structure

    ''' <summary>
    ''' mode, Serie, cdUF, tpAmb and VerProc feed the registry settings in Nfe_Config_Ambientes_v2,
    ''' where a zero or empty value falls back to a default.
    ''' </summary>
    Structure TP_IDE
        Dim ide As String
        Dim cdUF As Byte
        Dim natOp As String
        Dim CFOP As String
        Dim cdfpg As Byte
        Dim mode As Integer
        Dim Serie As Byte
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
        Dim ID_LVF As Integer
    End Structure

    Structure TP_InfAdd
        Dim infAdic As String
        Dim InfCPL As String
    End Structure

    ''' <summary>
    ''' One item line. Each NFE_SOMA function adds up one of its Decimal fields across NFE.Det, for
    ''' example dvlTotProd for products and Icms_Vlr for ICMS.
    ''' </summary>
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
        Dim IdOrig As Type_nfe_IdOrige
        Dim Icms_CST As String
        Dim Icms_modBC As Type_NFE_ModBC
        Dim Icms_VlBC As Decimal
        Dim Icms_Aliq As Decimal
        Dim Icms_Vlr As Decimal
        Dim motDescICMS As Type_NFE_MotDescICMS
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
        Dim ISSQN_vBC As Decimal
        Dim ISSQN_vAliq As Decimal
        Dim ISSQN_vISSQN As Decimal
        Dim ISSQN_cMunFG As String
        Dim ISSQN_cListServ As String
        Dim ISSQN_cSitTrib As String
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
        Dim CSOSN As String
        Dim pCredIcmsSN As Decimal
        Dim vCredIcmsSN As Decimal
        Dim infAdProd As String
        Dim idServ As Boolean
        Dim idTot As Integer
        Dim TP_Pro As Tppro
    End Structure

    Structure TP_Prot
        Dim tpAmb As Integer
        Dim VerAplic As String
        Dim chNFe As String
        Dim dhRecbto As String
        Dim nprot As String
        Dim digVal As String
        Dim cStat As Integer
        Dim xMotivo As String
    End Structure

    ''' <summary>
    ''' Note-level totals. The NFE_SOMA functions return the per-item sums behind several of these
    ''' fields, such as vlProd, vlFrete, vlSeg, vlDesc and vlIPI.
    ''' </summary>
    Structure TP_Total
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

    Structure TP_Transportadora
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
    ''' Shared shape for the recipient's main, delivery and billing addresses. cMun and cPais are
    ''' numeric, so string codes assigned to them are converted on assignment.
    ''' </summary>
    Structure stru_Endereco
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

    Enum Tppro
        PA = 1
        SA = 2
        MP = 3
        OM = 4
        AV = 5
        DC = 6
    End Enum

    ''' <summary>
    ''' Producao is 1 and Homologacao is 2. Nfe_Config_Ambientes_v2 tests this value to pick between
    ''' the two sets of service addresses.
    ''' </summary>
    Enum Type_Ambiente
        Homologacao = 2
        Producao = 1
    End Enum

    Enum Type_NFE_ModBC
        Marg_Vlr_Agreg = 0
        Pauta_Vlr = 1
        Prec_tab_Max = 2
        Vlr_Oper = 3
    End Enum

    Enum Type_NFE_ModBCST
        Prec_tab_Max = 0
        Lista_Neg = 1
        Lista_Pos = 2
        Lista_Neutra = 3
        Marg_Vlr_Agreg = 4
        Pauta_Vlr = 5
    End Enum

    Enum Type_NFE_Mod_Frete
        EMITENTE = 0
        DESTINATARIO = 1
        TERCEIROS = 2
        SEM_FRETE = 9
    End Enum

    Enum Type_NFE_MotDescICMS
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

    Enum Type_NotaFES
        Entrada = 2
        Saida = 1
    End Enum

    Enum Type_nfe_IdOrige
        Nacional = 0
        Estrangeira_Import_Direta = 1
        Estrangeira_Import_Adq_Merc_Interno = 2
    End Enum

    Enum type_NFE_Finalidade
        Normal = 1
        Complementar = 2
        Ajuste = 3
        Credito_ICMS = 99
        Complementar_ICMS = 98
        Complementar_ICMSST = 97
        Complementar_IPI = 96
    End Enum

    Enum type_NFE_TPEmissao
        Normal = 1
        contingência_FS = 2
        contingência_SCAN = 3
        Contingência_DPEC = 4
        Contingência_FS_DA = 5
    End Enum

    Enum type_NFE_TPimp
        Retrato = 1
        Paisagem = 2
    End Enum

    ''' <summary>
    ''' Checks only the first character of the CFOP against whether the two states match. It returns
    ''' False after showing a message box, or True when the digit suits the case.
    ''' </summary>
    Public Function Valida_CFOP_UF(CFOP As String, UF_origem As String, UF_destino As String) As Boolean

        Try

            ' An empty CFOP fails with no message. Visual Basic's string equality treats Nothing
            ' as equal to String.Empty, so a missing CFOP takes this path too.
            If CFOP = String.Empty Then Return False
            Dim vlCFOP As String

            ' UCase makes the state comparison ignore case, so "sp" and "SP" count as the same
            ' state.
            If UCase(UF_destino) = UCase(UF_origem) Then
                'UF DESTINO E ORIGEM SÂO IGUAIS , DEVE SER DENTRO DO ESTADO
                Select Case (Mid(CFOP, 1, 1))
                    ' The one-character string is compared with numbers, so it is converted to a
                    ' number. SP to SP with "5102" gives 5 and passes, while "6102" gives 6 and
                    ' falls to the message. A first character that is not a digit cannot be
                    ' converted, and the exception goes on to the caller.
                    Case Is = 1, 5
                    Case Else
                        vlCFOP = "Unidade federal do destinatário (" + UF_destino + ") Requer CFOP de OPERAÇÂO Dentro DO ESTADO!"
                        ' MsgBox blocks until the user closes it, so the caller receives False
                        ' only after the dialog is dismissed.
                        MsgBox(vlCFOP)
                        Return False
                End Select

            Else
                Select Case (Mid(CFOP, 1, 1))
                    Case Is = 7
                    ' Between different states, first digits 7, 6, 3 and 2 pass. For example, "6102"
                    ' from SP to RJ passes, while "5102" is rejected with the message below.
                    Case Is = 6, 2, 3

                    Case Else
                        vlCFOP = "Unidade federal do destinatário (" + UF_destino + ") Requer CFOP de OPERAÇÃO FORA DO ESTADO!"
                        MsgBox(vlCFOP)
                        Return False
                End Select
            End If
            ' Reached only when the first digit matched the list of the branch chosen by the state
            ' comparison.
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Overwrites NFE.Emit with fixed sample values. cMun and cPais receive string literals that
    ''' Visual Basic converts to Long and Integer, and fone receives a numeric literal that is
    ''' stored as its digit string. Calling this before Nfe_Config_Ambientes_v2 makes that routine
    ''' write this UF and CNPJ instead of its fallbacks.
    ''' </summary>
    Public Sub Nfe_Carrega_Emitente()

        NFE.Emit.CNPJ = "11222333000181"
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

    ''' <summary>
    ''' Fills NFE.Dest with fixed sample recipient data and replaces whatever a previous call stored
    ''' there.
    ''' </summary>
    Sub NFe_Carrega_cliente_completo(cod As Long, Optional Bvalid As Boolean = True)

        Try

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
            ' cPais is an Integer, so the string "1058" is converted on assignment and the country
            ' test below is a numeric comparison.
            NFE.Dest.Endereco.cPais = "1058"
            NFE.Dest.Endereco.sPais = "Brasil"
            NFE.Dest.sfone = "1199999999"
            NFE.Dest.sIE = "isenta"

            NFE.Dest.sIESUF = ""
            ' A stored "0" is turned into an empty value. With the empty literal just above, the
            ' test is false and nothing changes.
            If NFE.Dest.sIESUF = "0" Then NFE.Dest.sIESUF = String.Empty

            NFE.Dest.Email = "email@nfe.example"
            NFE.Dest.RedIcms = 0

            ' Any country code other than 1058 replaces the state, city code and city name with
            ' the abroad values. The domestic branch sets the sample city code (the CEP's city).
            If NFE.Dest.Endereco.cPais = 1058 Then
                NFE.Dest.Endereco.cMun = "3518800"
            Else
                NFE.Dest.Endereco.UF = "EX"
                NFE.Dest.Endereco.cMun = "9999999"
                NFE.Dest.Endereco.sMun = "EXTERIOR"
            End If

        Catch ex As Exception

            ' The exception is shown and then swallowed, so the caller cannot tell a partial load
            ' from a complete one.
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Sums dvlTotProd over NFE.Det, using the function name as the accumulator. Items of 10.50 and
    ''' 4.25 give 14.75. An empty list returns 0, and a Det that is still Nothing makes For Each
    ''' throw NullReferenceException. Decimal keeps the cents exact.
    ''' </summary>
    Public Function NFE_SOMA_Produto() As Decimal
        NFE_SOMA_Produto = 0

        ' Each pass gets a copy of the item structure, which is enough here because the loop only
        ' reads it.
        For Each it As TP_Produto In NFE.Det
            NFE_SOMA_Produto += it.dvlTotProd
        Next

    End Function
    ''' <summary>
    ''' Same pattern over vlFrete, with the same results for an empty or unset Det.
    ''' </summary>
    Public Function NFE_SOMA_Frete() As Decimal
        NFE_SOMA_Frete = 0

        For Each it As TP_Produto In NFE.Det
            NFE_SOMA_Frete += it.vlFrete
        Next

    End Function
    ''' <summary>
    ''' Adds each item's vlSeguro, so the note's insurance is exactly the sum of the item values.
    ''' </summary>
    Public Function NFE_SOMA_Seguro() As Decimal
        NFE_SOMA_Seguro = 0

        For Each it As TP_Produto In NFE.Det
            NFE_SOMA_Seguro += it.vlSeguro
        Next

    End Function
    ''' <summary>
    ''' Adds VlDescSuf per item, so this total contains only item-level discounts.
    ''' </summary>
    Public Function NFE_SOMA_Desc() As Decimal
        NFE_SOMA_Desc = 0

        For Each it As TP_Produto In NFE.Det
            NFE_SOMA_Desc += it.VlDescSuf
        Next

    End Function
    ''' <summary>
    ''' ICMS base: the sum of Icms_VlBC over all items.
    ''' </summary>
    Public Function NFE_SOMA_bc_Icms() As Decimal
        NFE_SOMA_bc_Icms = 0

        For Each it As TP_Produto In NFE.Det
            NFE_SOMA_bc_Icms += it.Icms_VlBC
        Next

    End Function
    ''' <summary>
    ''' Substitution ICMS base: the sum of ICMS_vlBCST over all items.
    ''' </summary>
    Public Function NFE_SOMA_BC_Icms_ST() As Decimal
        NFE_SOMA_BC_Icms_ST = 0

        For Each it As TP_Produto In NFE.Det
            NFE_SOMA_BC_Icms_ST += it.ICMS_vlBCST
        Next

    End Function
    ''' <summary>
    ''' Sums Icms_Vlr, the ICMS amount already worked out for each item, and does no recalculation
    ''' here.
    ''' </summary>
    Public Function NFE_SOMA_Icms() As Decimal
        NFE_SOMA_Icms = 0

        For Each it As TP_Produto In NFE.Det
            NFE_SOMA_Icms += it.Icms_Vlr
        Next

    End Function
    ''' <summary>
    ''' Sums ICMS_vlr_ST across the items in list order, with 0 for an empty list.
    ''' </summary>
    Public Function NFE_SOMA_Icms_ST() As Decimal
        NFE_SOMA_Icms_ST = 0

        For Each it As TP_Produto In NFE.Det
            NFE_SOMA_Icms_ST += it.ICMS_vlr_ST
        Next

    End Function
    ''' <summary>
    ''' Sums PIS_VLr and does not add PISST_vPIS, which TP_Produto keeps separately.
    ''' </summary>
    Public Function NFE_Soma_Pis() As Decimal
        NFE_Soma_Pis = 0

        For Each it As TP_Produto In NFE.Det
            NFE_Soma_Pis += it.PIS_VLr
        Next

    End Function
    ''' <summary>
    ''' Sums COFINS_vCOFINS and leaves out COFINSST_vCOFINS.
    ''' </summary>
    Public Function NFE_Soma_Cofins() As Decimal
        NFE_Soma_Cofins = 0

        For Each it As TP_Produto In NFE.Det
            NFE_Soma_Cofins += it.COFINS_vCOFINS
        Next

    End Function
    ''' <summary>
    ''' Adds each item's vlOutDesp as the note's other expenses.
    ''' </summary>
    Public Function NFE_Soma_Outras() As Decimal
        NFE_Soma_Outras = 0

        For Each it As TP_Produto In NFE.Det
            NFE_Soma_Outras += it.vlOutDesp
        Next

    End Function

    ''' <summary>
    ''' IPI base: the sum of IPI_VlBC over the items.
    ''' </summary>
    Public Function NFE_SOMA_BC_IPI() As Decimal
        NFE_SOMA_BC_IPI = 0
        For Each it As TP_Produto In NFE.Det
            NFE_SOMA_BC_IPI += it.IPI_VlBC
        Next
    End Function
    ''' <summary>
    ''' IPI amount: the sum of IPI_Vlr over the items, with the same empty-list and Nothing rules as
    ''' the sums above.
    ''' </summary>
    Public Function NFE_SOMA_vlr_IPI() As Decimal
        NFE_SOMA_vlr_IPI = 0
        For Each it As TP_Produto In NFE.Det
            NFE_SOMA_vlr_IPI += it.IPI_Vlr
        Next
    End Function

    ''' <summary>
    ''' Builds the working folder tree under the program folder and writes service settings to
    ''' HKEY_CURRENT_USER\nfe, with defaults for zero or empty NFE fields. It sets tpAmb to
    ''' Homologacao before anything else, so every later read of tpAmb in this routine sees 2.
    ''' </summary>
    Public Sub Nfe_Config_Ambientes_v2()

        'ORIGATET
        'EXECUTAR AO MENOS UMA VEZ PARA AS CONFIG DE PROJECT
        NFE.IDE.tpAmb = Type_Ambiente.Homologacao

        ' CreateDirectory creates every missing parent and does nothing for folders that already
        ' exist, so repeated runs do no harm. StartupPath has no trailing backslash, which is why
        ' each path starts with one.
        Directory.CreateDirectory(Application.StartupPath + "\nfe\arquivos\")
        Directory.CreateDirectory(Application.StartupPath + "\nfe\arquivos\assinado\")
        Directory.CreateDirectory(Application.StartupPath + "\nfe\arquivos\gerados\")
        Directory.CreateDirectory(Application.StartupPath + "\nfe\arquivos\enviado\")
        Directory.CreateDirectory(Application.StartupPath + "\nfe\arquivos\procnfe\")
        Directory.CreateDirectory(Application.StartupPath + "\nfe\lotes\transmitidos\")
        Directory.CreateDirectory(Application.StartupPath + "\nfe\retornos\")

        Dim sPath As String = Application.StartupPath

        ' Opened as writable because values are set on it below. CreateSubKey returns a writable
        ' key when the subkey does not exist yet.
        Dim k As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("nfe", True)

        If (k Is Nothing) Then
            k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("nfe")
        End If

        ' For a numeric field, <> Nothing means <> 0, so an unset model of 0 is written as the NF-e
        ' model "55" and any other value as its own digits. IIf evaluates both arguments before it
        ' chooses one.
        k.SetValue("Modelo", CStr(IIf(NFE.IDE.mode <> Nothing, NFE.IDE.mode, 55)))
        ' A Serie of 0 falls back to 1. Serie is a Byte, so only 0 to 255 can arrive here.
        k.SetValue("Serie", CStr(IIf(NFE.IDE.Serie <> Nothing, NFE.IDE.Serie, 1)))
        ' These paths are absolute, built from the program folder, while the schemas value below
        ' is stored as a relative path.
        k.SetValue("DataPacket", sPath & "\nfe\NfeDataPacket.xtr")
        k.SetValue("DanfeLogo", sPath & "\nfe\logo.jpg")
        k.SetValue("schemas", "nfe\schemas\")

        k.SetValue("DanfeInfo", "Projeto Integração Nf-e")

        ' UnidadeFederada falls back to "SP" when Emit.UF is empty or Nothing.
        k.SetValue("UnidadeFederada", IIf(NFE.Emit.UF <> "", NFE.Emit.UF, "SP"))
        ' A cdUF of 0 falls back to 35, written as text.
        k.SetValue("UnidadeFederadaCodigo", CStr(IIf(NFE.IDE.cdUF <> Nothing, NFE.IDE.cdUF, 35)))
        ' Since tpAmb was set to Homologacao at the top, this writes 2.
        k.SetValue("Ambiente", CStr(IIf(NFE.IDE.tpAmb <> Nothing, NFE.IDE.tpAmb, 2)))
        k.SetValue("NoSerieCertificado", My.Settings.Certificado_Serie)
        ' When Emit.CNPJ is set, the stored value is the result of OnlyNumeros. Otherwise the
        ' fallback literal is stored as written.
        k.SetValue("CNPJ", IIf(NFE.Emit.CNPJ <> "", OnlyNumeros(NFE.Emit.CNPJ), "11222334000181"))
        ' AtivaTrace, TipoDanfe and TotalizarCfop are Integer arguments, so SetValue stores them
        ' as DWORD values, unlike the string settings around them.
        k.SetValue("AtivaTrace", 0)
        ' An empty VerProc is recorded as "2.00", but the address choice below tests the field
        ' itself, not this stored value.
        k.SetValue("VerProc", CStr(IIf(NFE.IDE.VerProc <> "", NFE.IDE.VerProc, "2.00")))
        k.SetValue("PathPrincipal", sPath)
        k.SetValue("TipoDanfe", 1)
        k.SetValue("TotalizarCfop", 0)
        k.SetValue("DataPacketFormSeg", sPath & "\nfe\NFeFormSeguranca.xtr")


        ' Only an exact VerProc of "1.10" picks the first address set. Any other value, empty
        ' included, picks the set whose file names end in 2. With tpAmb set to Homologacao above,
        ' the Else branch is the one taken.
        If NFE.IDE.tpAmb = Type_Ambiente.Producao Then

            If NFE.IDE.VerProc = "1.10" Then
                k.SetValue("NfeCancelamento", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento.asmx")
                k.SetValue("NfeConsultaProtocolo", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta.asmx")
                k.SetValue("NfeInutilizacao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao.asmx")
                k.SetValue("NfeRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao.asmx")
                k.SetValue("NfeRetRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao.asmx")
                k.SetValue("NfeStatusServico", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico.asmx")
                k.SetValue("NfeConsultaNF", "https://nfe.fazenda.sp.gov.br/nfeweb/services/cadconsultacadastro.asmx")
            Else ' versao NF_e 2.00
                k.SetValue("NfeCancelamento", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento2.asmx")
                k.SetValue("NfeConsultaProtocolo", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta2.asmx")
                k.SetValue("NfeInutilizacao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao2.asmx")
                k.SetValue("NfeRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao2.asmx")
                k.SetValue("NfeRetRecepcao", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao2.asmx")
                k.SetValue("NfeStatusServico", "https://nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico2.asmx")
                k.SetValue("NfeConsultaNF", "https://nfe.fazenda.sp.gov.br/nfeWEB/services/cadconsultacadastro2.asmx")

            End If

        Else

            ' Both branches write the same seven value names, so whichever runs replaces the whole
            ' set left by an earlier run.
            If NFE.IDE.VerProc = "1.10" Then
                k.SetValue("NfeRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao.asmx")
                k.SetValue("NfeRetRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao.asmx")
                k.SetValue("NfeCancelamento", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento.asmx")
                k.SetValue("NfeInutilizacao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao.asmx")
                k.SetValue("NfeStatusServico", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico.asmx")
                k.SetValue("NfeConsultaNF", "https://homologacao.nfe.fazenda.sp.gov.br/nfeWEB/services/cadconsultacadastro.asmx")
                k.SetValue("NfeConsultaProtocolo", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta.asmx")
            Else ' versao NF_e 2.00
                k.SetValue("NfeRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferecepcao2.asmx")
                k.SetValue("NfeRetRecepcao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nferetrecepcao2.asmx")
                k.SetValue("NfeCancelamento", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfecancelamento2.asmx")
                k.SetValue("NfeInutilizacao", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeinutilizacao2.asmx")
                k.SetValue("NfeStatusServico", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfestatusservico2.asmx")
                k.SetValue("NfeConsultaNF", "https://homologacao.nfe.fazenda.sp.gov.br/nfeWEB/services/cadconsultacadastro2.asmx")
                k.SetValue("NfeConsultaProtocolo", "https://homologacao.nfe.fazenda.sp.gov.br/nfeweb/services/nfeconsulta2.asmx")
            End If

        End If
        ' Runs while the key is still open and after every Nfe value has been written, so the
        ' server override sees the addresses just stored.
        Nfe_Servidor_Sefaz(k)
        ' Closing after the override releases the handle only once all writes are done.
        k.Close()

    End Sub

    ''' <summary>
    ''' With a SEFAZ server in the settings, every service address in the key keeps its file name on
    ''' that server, and TalroLio sends its services there too.
    ''' </summary>
    Public Sub Nfe_Servidor_Sefaz(ByVal k As Microsoft.Win32.RegistryKey)
        ' An empty setting leaves every address untouched and also skips the registration call at
        ' the end.
        If My.Settings.Servidor_SEFAZ = "" Then Exit Sub
        ' GetValueNames returns an array, so overwriting values inside the loop does not disturb
        ' it. StartsWith is case-sensitive, so only names starting with exactly "Nfe" are
        ' rewritten, and NoSerieCertificado is not.
        For Each nome As String In k.GetValueNames
            ' The new value is the setting followed by everything after the last slash, so the
            ' setting must carry its own trailing separator. A value ending in
            ' /services/nfeconsulta2.asmx becomes the setting plus nfeconsulta2.asmx. A value with
            ' no slash makes InStrRev return 0 and is appended whole. Repeated runs keep the same
            ' file names.
            If nome.StartsWith("Nfe") Then k.SetValue(nome, My.Settings.Servidor_SEFAZ & Mid(k.GetValue(nome), InStrRev(k.GetValue(nome), "/") + 1))
        Next
        ' Calls Registro on a new Alsalia_Funcao instance with "Servidor", the server setting and
        ' "NFe", and does so only when the setting is not empty.
        Call New TalroLio.Alsalia_Funcao().Registro("Servidor", My.Settings.Servidor_SEFAZ, "NFe")
    End Sub
End Module
