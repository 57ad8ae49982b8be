''' <summary>
''' The NF-e XML builder as the program's NF-e form calls it, by the module's name: every call goes
''' to one Alsalia_XML. The form passes its values in its own order, with the 3.10 fields among
''' them; each lands in its place of the layout Alsalia_XML writes, and the fields that layout has
''' no place for (idDest, indFinal, indPres, the return flag, the recipient's IM and indIEDest,
''' vICMSDeson) are left out.
''' </summary>
Public Module Module1

    ''' <summary>
    ''' A single Alsalia_XML instance, created with the module and never replaced, serves every call
    ''' for the program's lifetime. Whatever state it carries from Alsalia_Inicio to Alsalia_Rodape
    ''' is therefore shared by all callers, and two notes built through this module at the same time
    ''' would write into the same object.
    ''' </summary>
    Private ReadOnly XML As New Alsalia_XML

    Public Function Alsalia_ChaveNFe(ByVal UFCodigo As Integer, ByVal DtEmissao As Date, ByVal CNPJ As String, ByVal Modelo As Integer, ByVal Serie As Integer, ByVal TpEmissao As Integer, ByVal Nota As Integer) As String
        Return XML.Alsalia_ChaveNFe(UFCodigo, DtEmissao, CNPJ, Modelo, Serie, TpEmissao, Nota)
    End Function

    ''' <summary>
    ''' Key, version and target location go through unchanged. Like every wrapper here, it adds no
    ''' check of its own and hands back the builder's result as is, so a False has to be handled by
    ''' the caller.
    ''' </summary>
    Public Function Alsalia_Inicio(ByVal NFeChave As String, ByVal Versao As String, ByVal SalvarEm As String) As Boolean
        Return XML.Alsalia_Inicio(NFeChave, Versao, SalvarEm)
    End Function

    Public Function Alsalia_IDNFe(ByVal cUF As Integer, ByVal cNF As Integer, ByVal natOp As String, ByVal indPag As Integer, ByVal Modelo As Integer, ByVal Serie As Integer, ByVal nNF As String,
                                  ByVal dhEmi As Date, ByVal dhSaiEnt As String, ByVal idDest As String, ByVal tpNF As String, ByVal cMunFG As String, ByVal tpImp As Integer, ByVal tpEmis As Integer,
                                  ByVal tpAmb As Integer, ByVal finNFe As Integer, ByVal procEmi As Integer, ByVal verProc As String, ByVal CNPJ As String, ByVal cDV As String, ByVal dhCont As String,
                                  ByVal xJust As String, ByVal Devolucao As Boolean, ByVal indFinal As String, ByVal indPres As String) As Boolean
        ' The form's 25 values become 23 arguments. Twenty-one of them go on in the form's order,
        ' an empty string fills idDest's slot, and a literal 0 fills the slot after cMunFG, so
        ' tpImp arrives one place later than it sits in this signature.
        Return XML.Alsalia_IDNFE(cUF, cNF, natOp, indPag, Modelo, Serie, nNF, dhEmi, dhSaiEnt, "", tpNF, cMunFG, 0, tpImp, tpEmis, tpAmb, finNFe, procEmi, verProc, CNPJ, cDV, dhCont, xJust)
    End Function

    Public Function Alsalia_ReferenciaNFe(ByVal Modelo As String, ByVal Chave As String, ByVal refCTe As String, ByVal Devolucao As Boolean) As Boolean
        ' Unlike Alsalia_IDNFe, this wrapper forwards Devolucao unchanged.
        Return XML.Alsalia_ReferenciaNFe(Modelo, Chave, refCTe, Devolucao)
    End Function

    Public Function Alsalia_Emitente(ByVal CNPJ As String, ByVal Nome As String, ByVal Fantasia As String, ByVal IE As String, ByVal IEst As String, ByVal IM As String, ByVal CNAE As String,
                                     ByVal Logradouro As String, ByVal Numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal CodMunicipio As String, ByVal Municipio As String,
                                     ByVal UF As String, ByVal CEP As String, ByVal CodPais As String, ByVal NomePais As String, ByVal Telefone As String, ByVal CRT As Integer) As Boolean
        ' All 19 values pass in the same order, with nothing added or dropped.
        Return XML.Alsalia_Emitente(CNPJ, Nome, Fantasia, IE, IEst, IM, CNAE, Logradouro, Numero, Complemento, Bairro, CodMunicipio, Municipio, UF, CEP, CodPais, NomePais, Telefone, CRT)
    End Function

    Public Function Alsalia_Destinatario(ByVal CNPJCPF As String, ByVal Nome As String, ByVal Logradouro As String, ByVal Numero As String, ByVal Complemento As String, ByVal Bairro As String,
                                         ByVal CodMunicipio As String, ByVal Municipio As String, ByVal UF As String, ByVal CEP As String, ByVal CodPais As String, ByVal NomePais As String,
                                         ByVal Telefone As String, ByVal IE As String, ByVal Suframa As String, ByVal IM As String, ByVal Email As String, ByVal indIEDest As String) As Boolean
        ' The 18 parameters shrink to 16 arguments; with IM gone, Email moves up to follow Suframa
        ' directly.
        Return XML.Alsalia_Destinatario(CNPJCPF, Nome, Logradouro, Numero, Complemento, Bairro, CodMunicipio, Municipio, UF, CEP, CodPais, NomePais, Telefone, IE, Suframa, Email)
    End Function

    ''' <summary>Genero and the first cEANTrib have no place in the item; the barcode is the taxable unit's cEANTrib.</summary>
    Public Function Alsalia_Produto(ByVal NumItem As String, ByVal CodProduto As String, ByVal cEAN As String, ByVal Descricao As String, ByVal NCM As String, ByVal EXTIPI As String,
                                    ByVal Genero As String, ByVal cEANTrib As String, ByVal CFOP As Integer, ByVal uCom As String, ByVal qCom As Double, ByVal vUnCom As Double, ByVal vProd As Double,
                                    ByVal CodigoBarras As String, ByVal uTrib As String, ByVal qTrib As Double, ByVal vUnTrib As Double, ByVal vFrete As Double, ByVal vSeg As Double,
                                    ByVal vDesc As Double, ByVal vOutro As Double, ByVal indTot As Integer, ByVal xPed As String, ByVal nItemPed As String) As Boolean
        ' The 24 parameters become 22 arguments. With Genero and cEANTrib skipped, CFOP follows
        ' EXTIPI directly, and every later value keeps its relative order.
        Return XML.Alsalia_Produto(NumItem, CodProduto, cEAN, Descricao, NCM, EXTIPI, CFOP, uCom, qCom, vUnCom, vProd, CodigoBarras, uTrib, qTrib, vUnTrib, vFrete, vSeg, vDesc, vOutro, indTot, xPed, nItemPed)
    End Function

    Public Function Alsalia_ProdutoFIM() As Boolean
        ' Passes through with no arguments; any order this call needs relative to Alsalia_Produto
        ' or the tax calls is enforced, if at all, inside Alsalia_XML, not here.
        Return XML.Alsalia_ProdutoFIM()
    End Function

    Public Function Alsalia_ImpostoAbre(ByVal ValorImposto As Double) As Boolean
        ' ValorImposto reaches the builder unchanged; the PIS and COFINS wrappers below likewise
        ' forward all six of their values in order.
        Return XML.Alsalia_ImpostoAbre(ValorImposto)
    End Function

    ''' <summary>The layout's 21 fields in their order, then three the 3.10 layout added.</summary>
    Public Function Alsalia_ICMS(ByVal modBC As String, ByVal orig As Integer, ByVal CST As String, ByVal vBC As Double, ByVal pICMS As Double, ByVal vICMS As Double, ByVal pMVAST As Double,
                                 ByVal vICMSST As Double, ByVal pRedBC As Double, ByVal vBCST As Double, ByVal vBCSTRet As Double, ByVal vICMSSTRet As Double, ByVal pICMSST As Double,
                                 ByVal pRedBCST As Double, ByVal modBCST As String, ByVal MotivoDesoneracao As Integer, ByVal Parte As Boolean, ByVal vCredICMSSN As Double, ByVal pCredSN As Double,
                                 ByVal pBCOp As Double, ByVal UFST As String, ByVal vICMSDeson As Double, ByVal vICMSOp As Double, ByVal pDif As Double) As Boolean
        ' Only the first 21 values go on. vICMSDeson, vICMSOp and pDif are not passed, so changing
        ' them in the form has no effect on the XML written through this module.
        Return XML.Alsalia_ICMS(modBC, orig, CST, vBC, pICMS, vICMS, pMVAST, vICMSST, pRedBC, vBCST, vBCSTRet, vICMSSTRet, pICMSST, pRedBCST, modBCST, MotivoDesoneracao, Parte, vCredICMSSN, pCredSN, pBCOp, UFST)
    End Function

    Public Function Alsalia_PIS(ByVal CSTPis As String, ByVal vBCPis As Double, ByVal pPIS As Double, ByVal vPIS As Double, ByVal qBCProdPIS As Double, ByVal vAliqProdPIS As Double) As Boolean
        Return XML.Alsalia_PIS(CSTPis, vBCPis, pPIS, vPIS, qBCProdPIS, vAliqProdPIS)
    End Function

    Public Function Alsalia_COFINS(ByVal CSTCofins As String, ByVal vBCCofins As Double, ByVal pCofins As Double, ByVal vCofins As Double, ByVal qBCProd As Double, ByVal vAliqProd As Double) As Boolean
        Return XML.Alsalia_COFINS(CSTCofins, vBCCofins, pCofins, vCofins, qBCProd, vAliqProd)
    End Function

    Public Function Alsalia_ImpostoFecha(ByVal Adicional As String) As Boolean
        Return XML.Alsalia_ImpostoFecha(Adicional)
    End Function

    ''' <summary>The form's totals: vII before vProd, the other expenses as vOutro, vICMSDeson and four more 3.10 totals left out.</summary>
    Public Function Alsalia_Total(ByVal vBC As Double, ByVal vICMS As Double, ByVal vBCST As Double, ByVal vST As Double, ByVal vII As Double, ByVal vProd As Double, ByVal vFrete As Double,
                                  ByVal vSeg As Double, ByVal vDesc As Double, ByVal vIPI As Double, ByVal vPIS As Double, ByVal vCOFINS As Double, ByVal vOutroTotal As Double, ByVal vOutro As Double,
                                  ByVal vNF As Double, ByVal vTotTrib As Double, ByVal vRetPIS As Double, ByVal vRetCOFINS As Double, ByVal vRetCSLL As Double, ByVal vBCIRRF As Double,
                                  ByVal vIRRF As Double, ByVal vBCRetPrev As Double, ByVal vRetPrev As Double, ByVal vICMSDeson As Double, ByVal vFCP As Double, ByVal vFCPST As Double,
                                  ByVal vFCPSTRet As Double, ByVal vIPIDevol As Double) As Boolean
        ' The builder receives vII ninth, after vDesc. vOutroTotal and vOutro are summed as
        ' Doubles into one value, so 10.0 and 2.5 arrive as 12.5. Five literal zeros fill the
        ' slots between vTotTrib and vRetPIS, and the retention values after them keep the form's
        ' order. Besides vICMSDeson, the dropped parameters are vFCP, vFCPST, vFCPSTRet and
        ' vIPIDevol.
        Return XML.Alsalia_Total(vBC, vICMS, vBCST, vST, vProd, vFrete, vSeg, vDesc, vII, vIPI, vPIS, vCOFINS, vOutroTotal + vOutro, vNF, vTotTrib, 0, 0, 0, 0, 0, vRetPIS, vRetCOFINS, vRetCSLL, vBCIRRF, vIRRF, vBCRetPrev, vRetPrev)
    End Function

    Public Function Alsalia_Transporte(ByVal ModalidadeFrete As Integer, ByVal CNPJCPF As String, ByVal xNome As String, ByVal IE As String, ByVal xEnder As String, ByVal xMun As String,
                                       ByVal UF As String, ByVal vServ As Double, ByVal vBCRet As Double, ByVal pICMSRet As Double, ByVal vICMSRet As Double, ByVal CFOP As String,
                                       ByVal cMunFG As String, ByVal veicPlaca As String, ByVal veicUF As String, ByVal veicRNTC As String, ByVal PlacaReboque As String, ByVal UFReboque As String,
                                       ByVal RNTCReboque As String, ByVal nLacre As String, ByVal Balsa As String, ByVal Vagao As String) As Boolean
        ' All 22 values pass in the form's order, with no substitution.
        Return XML.Alsalia_Transporte(ModalidadeFrete, CNPJCPF, xNome, IE, xEnder, xMun, UF, vServ, vBCRet, pICMSRet, vICMSRet, CFOP, cMunFG, veicPlaca, veicUF, veicRNTC, PlacaReboque, UFReboque, RNTCReboque, nLacre, Balsa, Vagao)
    End Function

    Public Function Alsalia_Volume(ByVal QVolumes As String, ByVal Especie As String, ByVal Marca As String, ByVal Volume As String, ByVal PesoLiquido As Double, ByVal PesoBruto As Double, ByVal FimTAG As Boolean) As Boolean
        ' All seven values, FimTAG included, reach the builder unchanged.
        Return XML.Alsalia_Volume(QVolumes, Especie, Marca, Volume, PesoLiquido, PesoBruto, FimTAG)
    End Function

    Public Function Alsalia_Adicional(ByVal infAdFisco As String, ByVal infCpl As String, ByVal nProc As String, ByVal indProc As String, ByVal MenContribuinte As String, ByVal MenFisco As String) As Boolean
        ' The six values pass in order; none is trimmed or checked here.
        Return XML.Alsalia_Adicional(infAdFisco, infCpl, nProc, indProc, MenContribuinte, MenFisco)
    End Function

    Public Function Alsalia_Rodape() As String
        ' Returns the builder's String untouched; with Alsalia_ChaveNFe, it is one of the two
        ' wrappers here that return text rather than a Boolean.
        Return XML.Alsalia_Rodape()
    End Function
End Module
