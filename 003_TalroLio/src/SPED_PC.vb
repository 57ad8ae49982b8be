''' <summary>
''' Declares the contract a class must fulfil to provide the records of a PIS/Cofins digital
''' bookkeeping layout: one Boolean function per record code, named Registro_ plus that code and
''' grouped by block, plus read/write String and Integer properties. Every record function takes its
''' fields only as Optional String parameters, so callers pass numbers, dates and codes already
''' formatted as text and may skip any field, which then takes the default written here. Texto,
''' Arquivo and the Conta properties are the only state the contract exposes. Anything that links
''' one record call to the next, including what the parameterless closing functions act on, must
''' live in the implementing class. The interface itself fixes no call order.
''' </summary>
Public Interface SPED_PC

#Region "EFD-Pis Cofins"

#Region "Propriedades do Manipulador de Interface"

    ''' <summary>
    ''' Texto and Arquivo are the only String properties in the contract. Both are read/write, so an
    ''' implementer must supply a getter and a setter for each, and a caller may replace either
    ''' value between any two record calls.
    ''' </summary>
    Property Texto As String
    Property Arquivo As String
    ''' <summary>
    ''' The Conta properties run from here down to Conta9999, and each is a read/write Integer. An
    ''' implementer that adds to one must stay at or below Integer.MaxValue, 2,147,483,647, because
    ''' VB's default checked arithmetic throws OverflowException past that.
    ''' </summary>
    Property Conta0000 As Integer
    Property Conta0001 As Integer
    Property Conta0100 As Integer
    Property Conta0110 As Integer
    Property Conta0111 As Integer
    Property Conta0120 As Integer
    Property Conta0140 As Integer
    Property Conta0145 As Integer
    Property Conta0150 As Integer
    Property Conta0190 As Integer
    Property Conta0200 As Integer
    Property Conta0205 As Integer
    Property Conta0206 As Integer
    Property Conta0208 As Integer
    Property Conta0400 As Integer
    Property Conta0450 As Integer
    Property Conta0500 As Integer
    Property Conta0600 As Integer
    Property Conta0990 As Integer
    ''' <summary>
    ''' The Conta properties are listed block by block in the order 0, A, C, 1, D, F, M, 9. The
    ''' function regions below use the order 0, 1, 9, A, C, D, F, M, so pair a property with a
    ''' function by its code, not by its position in the file.
    ''' </summary>
    Property ContaA001 As Integer
    Property ContaA010 As Integer
    Property ContaA100 As Integer
    Property ContaA110 As Integer
    Property ContaA111 As Integer
    Property ContaA120 As Integer
    Property ContaA170 As Integer
    Property ContaA990 As Integer
    Property ContaC001 As Integer
    Property ContaC010 As Integer
    Property ContaC100 As Integer
    Property ContaC105 As Integer
    Property ContaC110 As Integer
    Property ContaC111 As Integer
    Property ContaC112 As Integer
    Property ContaC113 As Integer
    Property ContaC114 As Integer
    Property ContaC115 As Integer
    Property ContaC120 As Integer
    Property ContaC130 As Integer
    Property ContaC140 As Integer
    Property ContaC141 As Integer
    Property ContaC160 As Integer
    Property ContaC165 As Integer
    Property ContaC170 As Integer
    Property ContaC171 As Integer
    Property ContaC172 As Integer
    Property ContaC173 As Integer
    Property ContaC174 As Integer
    Property ContaC175 As Integer
    Property ContaC176 As Integer
    Property ContaC177 As Integer
    Property ContaC178 As Integer
    Property ContaC179 As Integer
    Property ContaC180 As Integer
    Property ContaC181 As Integer
    Property ContaC185 As Integer
    Property ContaC188 As Integer
    Property ContaC190 As Integer
    Property ContaC191 As Integer
    Property ContaC195 As Integer
    Property ContaC197 As Integer
    Property ContaC198 As Integer
    Property ContaC199 As Integer
    Property ContaC300 As Integer
    Property ContaC310 As Integer
    Property ContaC320 As Integer
    Property ContaC321 As Integer
    Property ContaC350 As Integer
    Property ContaC360 As Integer
    Property ContaC370 As Integer
    Property ContaC380 As Integer
    Property ContaC381 As Integer
    Property ContaC385 As Integer
    Property ContaC395 As Integer
    Property ContaC396 As Integer
    Property ContaC400 As Integer
    Property ContaC405 As Integer
    Property ContaC420 As Integer
    Property ContaC425 As Integer
    Property ContaC460 As Integer
    Property ContaC470 As Integer
    Property ContaC481 As Integer
    Property ContaC485 As Integer
    Property ContaC489 As Integer
    Property ContaC490 As Integer
    Property ContaC491 As Integer
    Property ContaC495 As Integer
    Property ContaC499 As Integer
    Property ContaC609 As Integer
    Property ContaC830 As Integer
    Property ContaC860 As Integer
    Property ContaC870 As Integer
    Property ContaC880 As Integer
    Property ContaC890 As Integer
    Property ContaC990 As Integer
    ''' <summary>
    ''' The block 1 properties start here, after the whole C group. Among the functions, block 1
    ''' follows block 0 directly, so the two lists drift apart at this point.
    ''' </summary>
    Property Conta1001 As Integer
    Property Conta1010 As Integer
    Property Conta1020 As Integer
    Property Conta1100 As Integer
    Property Conta1101 As Integer
    Property Conta1102 As Integer
    Property Conta1200 As Integer
    Property Conta1210 As Integer
    Property Conta1220 As Integer
    Property Conta1300 As Integer
    Property Conta1500 As Integer
    Property Conta1501 As Integer
    Property Conta1502 As Integer
    Property Conta1600 As Integer
    Property Conta1610 As Integer
    Property Conta1620 As Integer
    Property Conta1700 As Integer
    Property Conta1800 As Integer
    Property Conta1809 As Integer
    Property Conta1900 As Integer
    Property Conta1990 As Integer
    Property ContaD001 As Integer
    Property ContaD010 As Integer
    Property ContaD100 As Integer
    Property ContaD101 As Integer
    Property ContaD105 As Integer
    Property ContaD111 As Integer
    Property ContaD200 As Integer
    Property ContaD201 As Integer
    Property ContaD205 As Integer
    Property ContaD209 As Integer
    Property ContaD300 As Integer
    Property ContaD309 As Integer
    Property ContaD350 As Integer
    Property ContaD359 As Integer
    Property ContaD500 As Integer
    Property ContaD501 As Integer
    Property ContaD505 As Integer
    Property ContaD509 As Integer
    Property ContaD600 As Integer
    Property ContaD601 As Integer
    Property ContaD605 As Integer
    Property ContaD609 As Integer
    Property ContaD990 As Integer
    Property ContaF001 As Integer
    Property ContaF010 As Integer
    Property ContaF100 As Integer
    Property ContaF111 As Integer
    Property ContaF120 As Integer
    Property ContaF129 As Integer
    Property ContaF130 As Integer
    Property ContaF139 As Integer
    Property ContaF150 As Integer
    Property ContaF200 As Integer
    Property ContaF205 As Integer
    Property ContaF210 As Integer
    Property ContaF211 As Integer
    Property ContaF500 As Integer
    Property ContaF509 As Integer
    Property ContaF510 As Integer
    Property ContaF519 As Integer
    Property ContaF525 As Integer
    Property ContaF550 As Integer
    Property ContaF559 As Integer
    Property ContaF560 As Integer
    Property ContaF569 As Integer
    Property ContaF600 As Integer
    Property ContaF700 As Integer
    Property ContaF800 As Integer
    Property ContaF990 As Integer
    Property ContaM001 As Integer
    Property ContaM100 As Integer
    Property ContaM105 As Integer
    Property ContaM110 As Integer
    Property ContaM200 As Integer
    Property ContaM210 As Integer
    Property ContaM211 As Integer
    Property ContaM220 As Integer
    Property ContaM230 As Integer
    Property ContaM300 As Integer
    Property ContaM350 As Integer
    Property ContaM400 As Integer
    Property ContaM410 As Integer
    Property ContaM500 As Integer
    Property ContaM505 As Integer
    Property ContaM510 As Integer
    Property ContaM600 As Integer
    Property ContaM610 As Integer
    Property ContaM611 As Integer
    Property ContaM620 As Integer
    Property ContaM630 As Integer
    Property ContaM700 As Integer
    Property ContaM800 As Integer
    Property ContaM810 As Integer
    Property ContaM990 As Integer
    ''' <summary>
    ''' The block 9 properties close the list. Among the functions, block 9 sits between block 1 and
    ''' block A.
    ''' </summary>
    Property Conta9001 As Integer
    Property Conta9900 As Integer
    Property Conta9990 As Integer
    Property Conta9999 As Integer

#End Region

#Region "BLOCO 0"

#Region "Registro 0000: Abertura do Arquivo Digital e Identificação do Empresário, Individual, da Sociedade Empresária ou da Cooperativa"

    ''' <summary>
    ''' Takes 14 parameters, four of them with non-empty defaults: Versao "002", and Escrituracao,
    ''' Situacao and Movimento each "0". Registro_0000(Nome:="X") therefore passes Versao "002", the
    ''' three "0" indicators, Nome "X" and "" for the other nine. CodMunicipio sits before Suframa
    ''' here but is the last parameter of Registro_0100, so positional calls can't be copied between
    ''' the two.
    ''' </summary>
    Function Registro_0000(Optional Versao As String = "002", Optional Escrituracao As String = "0", Optional Situacao As String = "0", Optional Recibo As String = "", Optional DtInicio As String = "", Optional DtFim As String = "", Optional Nome As String = "", Optional CNPJ As String = "", Optional UF As String = "", Optional CodMunicipio As String = "", Optional Suframa As String = "", Optional Natureza As String = "", Optional Atividade As String = "", Optional Movimento As String = "0") As Boolean

#End Region

#Region "Registro 0100: Dados Cadastrais da Pessoa Física Responsável pela Escrituração Contábil-Fiscal "

    ''' <summary>
    ''' All 13 parameters default to "". CPF and CNPJ are separate parameters, so whichever one a
    ''' call leaves out is passed as "". The contact fields Fone, Fax and Email come just before
    ''' CodMunicipio.
    ''' </summary>
    Function Registro_0100(Optional Nome As String = "", Optional CPF As String = "", Optional CRC As String = "", Optional CNPJ As String = "", Optional CEP As String = "", Optional Endereco As String = "", Optional Numero As String = "", Optional Complemento As String = "", Optional Bairro As String = "", Optional Fone As String = "", Optional Fax As String = "", Optional Email As String = "", Optional CodMunicipio As String = "") As Boolean

#End Region

#Region "Registro 0110: Regimes de Apuração da Contribuição Social e de Apropriação de Crédito "

    ''' <summary>
    ''' Incidencia is the only parameter here with a non-empty default, "1". Metodo, Tipo and
    ''' Criterio default to "". A call with no arguments therefore still supplies Incidencia "1", so
    ''' leaving that argument out is not the same as passing "".
    ''' </summary>
    Function Registro_0110(Optional Incidencia As String = "1", Optional Metodo As String = "", Optional Tipo As String = "", Optional Criterio As String = "") As Boolean

#End Region

#Region "Registro 0111: Tabela de Receita Bruta por Incidência Integrante da Base de Cálculo (Válido somente para o período de apuração iniciado em 01.01.2016)"

    ''' <summary>
    ''' All five amounts default to the literal "0,00", written with a comma as decimal separator,
    ''' so a skipped amount is sent as that text and not as "". For example,
    ''' Registro_0111(RBTributada:="1500,00") sends "1500,00" followed by four "0,00". Amounts a
    ''' caller formats itself match these defaults only if they also use the comma form.
    ''' </summary>
    Function Registro_0111(Optional RBTributada As String = "0,00", Optional RBnTributada As String = "0,00", Optional RBCumulativa As String = "0,00", Optional RBnCumulativa As String = "0,00", Optional RBTotal As String = "0,00") As Boolean

#End Region


#Region "Registro 0120: Informação Complementar Relativa a Fusões, incorporações, cisões e encerramento de atividades"

    ''' <summary>
    ''' Two text parameters, Mes then Informacao, both "". A single positional argument lands in
    ''' Mes.
    ''' </summary>
    Function Registro_0120(Optional Mes As String = "", Optional Informacao As String = "") As Boolean

#End Region

#Region "Registro 0140: Tabela de Cadastro de Estabelecimento"

    ''' <summary>
    ''' Takes eight parameters, all "", with Cnpj third and CodCidade just before Municipal.
    ''' Named-argument calls must use the names exactly as declared, Inscrica and Municipal
    ''' included. VB ignores case in names, but not spelling.
    ''' </summary>
    Function Registro_0140(Optional Codigo As String = "", Optional Nome As String = "", Optional Cnpj As String = "", Optional UF As String = "", Optional Inscrica As String = "", Optional CodCidade As String = "", Optional Municipal As String = "", Optional Suframa As String = "") As Boolean

#End Region

#Region "Registro 0145: Regime de Tributação da Contribuição Previdenciária sobre a Receita Bruta"

    ''' <summary>
    ''' Incidencia defaults to "1", as in Registro_0110, and the three value parameters default to
    ''' "0,00". Only Informacao defaults to "". So Registro_0145() passes "1", "0,00", "0,00",
    ''' "0,00" and "" in that order.
    ''' </summary>
    Function Registro_0145(Optional Incidencia As String = "1", Optional ValorPJ As String = "0,00", Optional ValorContribuicao As String = "0,00", Optional ValorRemuneracao As String = "0,00", Optional Informacao As String = "") As Boolean

#End Region


#Region "Registro 0150: Tabela de Cadastro de Participante"

    ''' <summary>
    ''' Takes 12 parameters, all "". CodPais comes before both CNPJ and CPF, and the address fields
    ''' Endereco, Numero, Complemento and Bairro sit last, after Suframa. A positional call that
    ''' stops after CodMunicipio leaves the whole address empty.
    ''' </summary>
    Function Registro_0150(Optional Codigo As String = "", Optional Nome As String = "", Optional CodPais As String = "", Optional CNPJ As String = "", Optional CPF As String = "", Optional IE As String = "", Optional CodMunicipio As String = "", Optional Suframa As String = "", Optional Endereco As String = "", Optional Numero As String = "", Optional Complemento As String = "", Optional Bairro As String = "") As Boolean

#End Region

#Region "Registro 0190: Identificação das Unidades de Medidas"

    ''' <summary>
    ''' Unidade then Descricao, both "". This is the same two-parameter shape as Registro_0400 and
    ''' Registro_0450, so a positional call moved between them puts the first value in the code-like
    ''' slot each time.
    ''' </summary>
    Function Registro_0190(Optional Unidade As String = "", Optional Descricao As String = "") As Boolean

#End Region

#Region "Registro 0200: Tabela de Identificação do Item (Produtos e Serviços)"

    ''' <summary>
    ''' Takes 11 parameters. TipoItem is the only one with a non-empty default, the two-character
    ''' "00", so omitting it still sends a code and not "". UnidadeMedida sits fifth, between
    ''' CodigoAnterior and TipoItem, and AliquotaICMS is last.
    ''' </summary>
    Function Registro_0200(Optional Codigo As String = "", Optional Descricao As String = "", Optional CodigoBarra As String = "", Optional CodigoAnterior As String = "", Optional UnidadeMedida As String = "", Optional TipoItem As String = "00", Optional NCM As String = "", Optional ExTipi As String = "", Optional CodGenero As String = "", Optional CodigoServico As String = "", Optional AliquotaICMS As String = "") As Boolean

#End Region

#Region "Registro 0205: Alteração do Item"

    ''' <summary>
    ''' Four parameters, all "". DtInicio and DtFinal are plain strings, so nothing at this level
    ''' checks or converts a date. The text format is left to the caller and the implementer.
    ''' </summary>
    Function Registro_0205(Optional DescricaoItem As String = "", Optional DtInicio As String = "", Optional DtFinal As String = "", Optional CodigoAnterior As String = "") As Boolean

#End Region

#Region "Registro 0206: Código de Produto Conforme Tabela ANP (Combustíveis)"

    ''' <summary>
    ''' The single parameter defaults to "", so a call with no argument passes an empty product
    ''' code.
    ''' </summary>
    Function Registro_0206(Optional CodigoCombustivelANP As String = "") As Boolean

#End Region

#Region "Registro 0208: Código de Conversão de Unidades"

    ''' <summary>
    ''' Indicador defaults to the two-character "01", and Grupo and Marca default to "". A bare
    ''' Registro_0208() therefore still sends "01".
    ''' </summary>
    Function Registro_0208(Optional Indicador As String = "01", Optional Grupo As String = "", Optional Marca As String = "") As Boolean

#End Region

#Region "Registro 0400: Tabela de Natureza da Operação/Pagamento"

    ''' <summary>
    ''' CodNatureza then Natureza, both "". A one-argument positional call fills only the code.
    ''' </summary>
    Function Registro_0400(Optional CodNatureza As String = "", Optional Natureza As String = "") As Boolean

#End Region

#Region "Registro 0450: Tabela de Informação Complementar"

    ''' <summary>
    ''' CodInformacao then Informacao, both "". This is the same shape and the same names as
    ''' Registro_A110 and Registro_C110, so one named-argument call shape compiles against all
    ''' three.
    ''' </summary>
    Function Registro_0450(Optional CodInformacao As String = "", Optional Informacao As String = "") As Boolean

#End Region

#Region "Registro 0500: Plano de Contas Contábeis"

    ''' <summary>
    ''' Six parameters, all "", with the date first and the account name last. NivelConta is a
    ''' String like every other field, so a numeric level must be turned into text by the caller.
    ''' </summary>
    Function Registro_0500(Optional DtInclusaoAlteracao As String = "", Optional CodNatureza As String = "", Optional IndicaTpConta As String = "", Optional NivelConta As String = "", Optional CodConta As String = "", Optional NomeConta As String = "") As Boolean

#End Region

#Region "Registro 0600: Plano de Centro de Custos"

    ''' <summary>
    ''' Three parameters, all "": date, code, then name. This follows the same date-first, name-last
    ''' pattern as Registro_0500 without its nature, type and level fields.
    ''' </summary>
    Function Registro_0600(Optional DtInclusaoAlteracao As String = "", Optional CodigoCentroCusto As String = "", Optional NomeCentroCusto As String = "") As Boolean

#End Region

#Region "Registro 0990: Encerramento do Bloco 0"

    ''' <summary>
    ''' Takes no arguments, so whatever it produces cannot come from the caller and must come from
    ''' state the implementing object already holds. The same holds for Registro_1990, A990, C990,
    ''' D990, F990, M990, 9900 and 9999, which are also parameterless.
    ''' </summary>
    Function Registro_0990() As Boolean

#End Region

#End Region

#Region "BLOCO 1"

#Region "Registro 1001: Abertura do bloco 1"

    ''' <summary>
    ''' Movimento defaults to "0", as it does in every block-opening function here (1001, 9001,
    ''' A001, C001, D001, F001, M001) and in Registro_0000. A call with no argument passes "0", not
    ''' "".
    ''' </summary>
    Function Registro_1001(Optional Movimento As String = "0") As Boolean

#End Region

#Region "Registro 1010: Identificação do Processo Judicial Suspensão para a Contribuição para o PIS/PASEP e para a Cofins"

    ''' <summary>
    ''' Six parameters named in upper case with underscores, unlike the mixed-case names of block 0.
    ''' Named-argument calls must keep the underscores. NUM_PROC comes first and DT_SENT_JUD last,
    ''' all defaulting to "".
    ''' </summary>
    Function Registro_1010(Optional NUM_PROC As String = "", Optional ID_SEC_JUD As String = "", Optional ID_VARA As String = "", Optional IND_NAT_ACAO As String = "", Optional DESC_DEC_JUD As String = "", Optional DT_SENT_JUD As String = "") As Boolean

#End Region

#Region "Registro 1020: Identificação Processo Administrativo de Suspensão para Contribuição para o PIS/PASEP e para a Cofins"

    ''' <summary>
    ''' Three parameters. NUM_PROC and IND_NAT_ACAO share their names with Registro_1010, but here
    ''' IND_NAT_ACAO is second rather than fourth, and DT_DEC_ADM replaces DT_SENT_JUD. A positional
    ''' call copied from Registro_1010 would therefore put its values in the wrong fields.
    ''' </summary>
    Function Registro_1020(Optional NUM_PROC As String = "", Optional IND_NAT_ACAO As String = "", Optional DT_DEC_ADM As String = "") As Boolean

#End Region

#Region "Registro 1100: Apuração do Crédito da Atividade Imobiliária (Campos Válidos Somente Até o Período de Apuração 31/12/2013 Inclusive)"

    ''' <summary>
    ''' Takes 17 parameters, all "", in the same positional order as Registro_1500. A positional
    ''' call built for one lines up field by field with the other. The credit amounts run from the
    ''' period and origin codes through to SLD_CRED_FIM.
    ''' </summary>
    Function Registro_1100(Optional PER_APU_CRED As String = "", Optional ORIG_CRED As String = "", Optional CNPJ_SUC As String = "", Optional COD_CRED As String = "", Optional VL_CRED_APU As String = "", Optional VL_CRED_EXT_APU As String = "", Optional VL_TOT_CRED_APU As String = "", Optional VL_CRED_DESC_PA_ANT As String = "", Optional VL_CRED_PER_PA_ANT As String = "", Optional VL_CRED_DCOMP_PA_ANT As String = "", Optional SD_CRED_DISP_EFD As String = "", Optional VL_CRED_DESC_EFD As String = "", Optional VL_CRED_PER_EFD As String = "", Optional VL_CRED_DCOMP_EDF As String = "", Optional VL_CRED_TRANS As String = "", Optional VL_CRED_OUT As String = "", Optional SLD_CRED_FIM As String = "") As Boolean

    ''' <summary>
    ''' Takes 21 parameters, parallel to Registro_1501. The names match except in positions 13 to
    ''' 16, which carry the PIS values here (CstPIS, VL_BC_PIS, AliquotaPIS, VL_PIS) where
    ''' Registro_1501 carries the Cofins ones. PER_ESCRIT and CNPJ are last.
    ''' </summary>
    Function Registro_1101(Optional COD_PART As String = "", Optional COD_ITEM As String = "", Optional COD_MOD As String = "", Optional SER As String = "", Optional SUB_SER As String = "", Optional NUM_DOC As String = "", Optional DT_OPER As String = "", Optional CHV_NFE As String = "", Optional VL_OPER As String = "", Optional CFOP As String = "", Optional NAT_BC_CRED As String = "", Optional IND_ORIG_CRED As String = "", Optional CstPIS As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional COD_CTA As String = "", Optional COD_CCUS As String = "", Optional DESC_COMPL As String = "", Optional PER_ESCRIT As String = "", Optional CNPJ As String = "") As Boolean

    ''' <summary>
    ''' Three amounts that default to "" rather than "0,00", unlike the amounts of Registro_0111. An
    ''' omitted amount is sent as empty text.
    ''' </summary>
    Function Registro_1102(Optional VL_CRED_PIS_TRIB_MI As String = "", Optional VL_CRED_PIS_NT_MI As String = "", Optional VL_CRED_PIS_EXP As String = "") As Boolean

#End Region

#Region "Registro 1200: Controle de Créditos Fiscais/ Contribuição para o PIS/PASEP"

    ''' <summary>
    ''' Ten parameters that mirror Registro_1600 position by position. Only the fourth name differs:
    ''' VL_CRED_PIS_DESC here, VL_CRED_COFINS_DESC there. DT_RECOL is last, after the fine and
    ''' interest values VL_MUL and VL_JUR.
    ''' </summary>
    Function Registro_1200(Optional PER_APUR_ANT As String = "", Optional NAT_CONT_REC As String = "", Optional VL_CONT_APUR As String = "", Optional VL_CRED_PIS_DESC As String = "", Optional VL_CONT_DEV As String = "", Optional VL_OUT_DED As String = "", Optional VL_CONT_EXT As String = "", Optional VL_MUL As String = "", Optional VL_JUR As String = "", Optional DT_RECOL As String = "") As Boolean

    ''' <summary>
    ''' Ten parameters with CNPJ first and CstPIS second. They match Registro_1610 position by
    ''' position, with the PIS names swapped for Cofins ones.
    ''' </summary>
    Function Registro_1210(Optional CNPJ As String = "", Optional CstPIS As String = "", Optional COD_PART As String = "", Optional DT_OPER As String = "", Optional VL_OPER As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional COD_CTA As String = "", Optional DESC_COMPL As String = "") As Boolean

    ''' <summary>
    ''' Same four names in the same order as Registro_1620, so one named-argument call shape
    ''' compiles against both.
    ''' </summary>
    Function Registro_1220(Optional PER_APU_CRED As String = "", Optional ORIG_CRED As String = "", Optional COD_CRED As String = "", Optional VL_CRED As String = "") As Boolean

#End Region

#Region "Registro 1300: Retenção na Fonte/Plano de Recebíveis de Cartão de Crédito e/ou Débito"

    ''' <summary>
    ''' Seven parameters whose names are identical to those of Registro_1700. Nothing in the
    ''' signature tells the two apart, so the function name chosen is the only thing that decides
    ''' which record the values go to.
    ''' </summary>
    Function Registro_1300(Optional IND_NAT_RET As String = "", Optional PR_REC_RET As String = "", Optional VL_RET_APU As String = "", Optional VL_RET_DED As String = "", Optional VL_RET_PER As String = "", Optional VL_RET_DCOMP As String = "", Optional SLD_RET As String = "") As Boolean

#End Region

#Region "Registro 1500: Apuração do Crédito da Atividade Imobiliária (Campos Válidos Somente a Partir do Período de Apuração de 01/01/2012 Inclusive)"

    ''' <summary>
    ''' Same 17-position layout as Registro_1100, with every parameter defaulting to "".
    ''' </summary>
    Function Registro_1500(Optional PER_APU_CRED As String = "", Optional ORIG_CRED As String = "", Optional CNPJ_SUC As String = "", Optional COD_CRED As String = "", Optional VL_CRED_APU As String = "", Optional VL_CRED_EXT_APU As String = "", Optional VL_TOT_CRED_APU As String = "", Optional VL_CRED_DESC_PA_ANT As String = "", Optional VL_CRED_PER_PA_ANT As String = "", Optional VL_CRED_DCOMP_PA_ANT As String = "", Optional SD_CRED_DISP_EFD As String = "", Optional VL_CRED_DESC_EFD As String = "", Optional VL_CRED_PER_EFD As String = "", Optional VL_CRED_DCOMP_EFD As String = "", Optional VL_CRED_TRANS As String = "", Optional VL_CRED_OUT As String = "", Optional SLD_CRED_FIM As String = "") As Boolean

    ''' <summary>
    ''' Takes 21 parameters. Positions 13 to 16 carry the Cofins situation code, base, rate and
    ''' value, and everything else matches Registro_1101 in name and order.
    ''' </summary>
    Function Registro_1501(Optional COD_PART As String = "", Optional COD_ITEM As String = "", Optional COD_MOD As String = "", Optional SER As String = "", Optional SUB_SER As String = "", Optional NUM_DOC As String = "", Optional DT_OPER As String = "", Optional CHV_NFE As String = "", Optional VL_OPER As String = "", Optional CFOP As String = "", Optional NAT_BC_CRED As String = "", Optional IND_ORIG_CRED As String = "", Optional CstCOFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "", Optional COD_CCUS As String = "", Optional DESC_COMPL As String = "", Optional PER_ESCRIT As String = "", Optional CNPJ As String = "") As Boolean

    ''' <summary>
    ''' Cofins counterpart of Registro_1102: three amounts, each defaulting to "".
    ''' </summary>
    Function Registro_1502(Optional VL_CRED_COFINS_TRIB_MI As String = "", Optional VL_CRED_COFINS_NT_MI As String = "", Optional VL_CRED_COFINS_EXP As String = "") As Boolean

#End Region

#Region "Registro 1600: Controle de Créditos Fiscais/ Contribuição para a Cofins"

    ''' <summary>
    ''' Cofins counterpart of Registro_1200, with the same ten positions and VL_CRED_COFINS_DESC in
    ''' the fourth.
    ''' </summary>
    Function Registro_1600(Optional PER_APUR_ANT As String = "", Optional NAT_CONT_REC As String = "", Optional VL_CONT_APUR As String = "", Optional VL_CRED_COFINS_DESC As String = "", Optional VL_CONT_DEV As String = "", Optional VL_OUT_DED As String = "", Optional VL_CONT_EXT As String = "", Optional VL_MUL As String = "", Optional VL_JUR As String = "", Optional DT_RECOL As String = "") As Boolean

    ''' <summary>
    ''' Same ten-position layout as Registro_1210, with CstCOFINS, VL_BC_COFINS, AliquotaCOFINS and
    ''' VL_COFINS in place of the PIS fields.
    ''' </summary>
    Function Registro_1610(Optional CNPJ As String = "", Optional CstCOFINS As String = "", Optional COD_PART As String = "", Optional DT_OPER As String = "", Optional VL_OPER As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "", Optional DESC_COMPL As String = "") As Boolean

    Function Registro_1620(Optional PER_APU_CRED As String = "", Optional ORIG_CRED As String = "", Optional COD_CRED As String = "", Optional VL_CRED As String = "") As Boolean

#End Region

#Region "Registro 1700: Retenção na Fonte/ Plano de Recebíveis de Cartão de Crédito e/ou Débito"

    Function Registro_1700(Optional IND_NAT_RET As String = "", Optional PR_REC_RET As String = "", Optional VL_RET_APU As String = "", Optional VL_RET_DED As String = "", Optional VL_RET_PER As String = "", Optional VL_RET_DCOMP As String = "", Optional SLD_RET As String = "") As Boolean

#End Region

#Region "Registro 1800: Regime de Caixa - Escrituração das Receitas Recebidas"

    ''' <summary>
    ''' Takes eight parameters, all "". ALIQ_RET and the amount fields are text like everything
    ''' else, and DT_REC_UNI is a free-form date string that the interface doesn't check.
    ''' </summary>
    Function Registro_1800(Optional NC_IMOB As String = "", Optional REC_RECEB_RET As String = "", Optional REC_FIN_RET As String = "", Optional BC_RET As String = "", Optional ALIQ_RET As String = "", Optional VL_REC_UNI As String = "", Optional DT_REC_UNI As String = "", Optional COD_REC As String = "") As Boolean

#End Region

#Region "Registro 1809: Identificação do Processo Judicial Suspensão para a Contribuição para o PIS/PASEP e para a Cofins"

    ''' <summary>
    ''' NUM_PROC and IND_PROC, both "". The same shape recurs in Registro_D111, D209, D309, D359,
    ''' D509, D609 and F111, F129, F139, F211, F509, F519, F559, F569. The C-block process functions
    ''' default their origin to "1", but IND_PROC has no default code here, so an omitted origin is
    ''' passed as "".
    ''' </summary>
    Function Registro_1809(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region


#Region "Registro 1900: Discriminação das Vendas de Bens Imobiliários"

    ''' <summary>
    ''' Takes 12 parameters, with the two situation codes (CstPIS then CstCOFINS) before CFOP.
    ''' QUANT_DOC is text, so a document count must be converted by the caller. INF_COMPL and
    ''' COD_CTA close the list.
    ''' </summary>
    Function Registro_1900(Optional CNPJ As String = "", Optional COD_MOD As String = "", Optional SER As String = "", Optional SUB_SER As String = "", Optional COD_SIT As String = "", Optional VL_TOT_REC As String = "", Optional QUANT_DOC As String = "", Optional CstPIS As String = "", Optional CstCOFINS As String = "", Optional CFOP As String = "", Optional INF_COMPL As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro 1990: Encerramento do Bloco 1"

    ''' <summary>
    ''' Parameterless closing function for block 1. Like the other closing functions, it receives
    ''' nothing from the caller.
    ''' </summary>
    Function Registro_1990() As Boolean

#End Region

#End Region

#Region "BLOCO 9"

#Region "Registro 9001: Abertura do Bloco 9"

    ''' <summary>
    ''' Block 9 opens the same way as the others, with Movimento defaulting to "0".
    ''' </summary>
    Function Registro_9001(Optional Movimento As String = "0") As Boolean

#End Region

#Region "Registro 9900: Registros do Arquivo"

    ''' <summary>
    ''' Takes no arguments, so a caller cannot say which record type or total it concerns. Anything
    ''' it covers is decided inside the implementing class.
    ''' </summary>
    Function Registro_9900() As Boolean

#End Region

#Region "Registro 9999: Encerramento"

    ''' <summary>
    ''' The final record function takes no parameters either, so a caller has no way to pass counts
    ''' or totals to it.
    ''' </summary>
    Function Registro_9999() As Boolean

#End Region

#End Region

#Region "BLOCO A"

#Region "Registro A001: Abertura do Bloco A"

    ''' <summary>
    ''' Movimento defaults to "0"; Registro_A001() and Registro_A001("0") pass the same value.
    ''' </summary>
    Function Registro_A001(Optional Movimento As String = "0") As Boolean

#End Region

#Region "Registro A010: Identificação do Estabelecimento"

    ''' <summary>
    ''' Takes only a CNPJ, as Registro_F010 does. Registro_C010 adds an Indicador and Registro_D010
    ''' a QTD_REG_BLC, so the four establishment functions don't share one positional call shape.
    ''' </summary>
    Function Registro_A010(Optional Cnpj As String = "") As Boolean

#End Region

#Region "Registro A100: Documento - Nota Fiscal De Serviço"

    ''' <summary>
    ''' Takes 20 parameters. Emitente defaults to "0" here but to "1" in Registro_C100, and
    ''' IndPagamento defaults to "0"; all others default to "". So Registro_A100(Nota:="10") sends
    ''' Emitente "0", while Registro_C100(NumeroDocumento:="10") sends Emitente "1".
    ''' </summary>
    Function Registro_A100(Optional Indicador As String = "", Optional Emitente As String = "0", Optional CodParticipante As String = "", Optional Situacao As String = "", Optional Serie As String = "", Optional SubSerie As String = "", Optional Nota As String = "", Optional ChaveNFSe As String = "", Optional DtEmissao As String = "", Optional DtExecucao As String = "", Optional Total As String = "", Optional IndPagamento As String = "0", Optional Desconto As String = "", Optional BasePIS As String = "", Optional ValorPIS As String = "", Optional BaseCOFINS As String = "", Optional ValorCOFINS As String = "", Optional RetidoPIS As String = "", Optional RetidoCOFINS As String = "", Optional ValorISS As String = "") As Boolean

#End Region

#Region "Registro A110: Informação Complimentar"

    ''' <summary>
    ''' Same two-parameter shape and names as Registro_0450 and Registro_C110.
    ''' </summary>
    Function Registro_A110(Optional CodInformacao As String = "", Optional Informacao As String = "") As Boolean

#End Region

#Region "Registro A111: Processo Referenciado"

    ''' <summary>
    ''' Identificacao comes first and Processo second, the opposite of Registro_C111, where Processo
    ''' is first and the origin second. A positional call moved between the two swaps its values.
    ''' </summary>
    Function Registro_A111(Optional Identificacao As String = "", Optional Processo As String = "") As Boolean

#End Region

#Region "Registro A120: Informação Complimentar"

    ''' <summary>
    ''' Takes eight parameters. Local defaults to "1" and the rest default to "".
    ''' Registro_A120(ValorServico:="100,00") therefore passes "100,00", six empty strings, and
    ''' Local "1".
    ''' </summary>
    Function Registro_A120(Optional ValorServico As String = "", Optional BasePIS As String = "", Optional ValorPIS As String = "", Optional DataPIS As String = "", Optional BaseCOFINS As String = "", Optional ValorCOFINS As String = "", Optional DataCOFINS As String = "", Optional Local As String = "1") As Boolean

#End Region

#Region "Registro A170: Complemento de Documento"

    ''' <summary>
    ''' Takes 17 parameters. PIS and Cofins each appear as situation code, base, rate and value in
    ''' that order, followed by CTA and CentroCusto. Dropping one positional argument shifts every
    ''' later value one field to the left.
    ''' </summary>
    Function Registro_A170(Optional Item As String = "", Optional Codigo As String = "", Optional Descricao As String = "", Optional Valor As String = "", Optional Desconto As String = "", Optional CodBasePISCOFINS As String = "", Optional Indicador As String = "", Optional CstPIS As String = "", Optional BasePIS As String = "", Optional AliquotaPIS As String = "", Optional ValorPIS As String = "", Optional CstCOFINS As String = "", Optional BaseCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional ValorCOFINS As String = "", Optional CTA As String = "", Optional CentroCusto As String = "") As Boolean

#End Region

#Region "Registro A990: Encerramento do Bloco A"

    ''' <summary>
    ''' Parameterless closing function for block A.
    ''' </summary>
    Function Registro_A990() As Boolean

#End Region

#End Region

    ''' <summary>
    ''' UnirSPED is the only member whose parameter is required, so ArquivoECF must be given on
    ''' every call. Like the record functions, it reports only a Boolean. Its position between
    ''' blocks A and C has no effect, because the order of interface members carries no meaning for
    ''' callers.
    ''' </summary>
    Function UnirSPED(ArquivoECF As String) As Boolean

#Region "BLOCO C"

#Region "Registro C001: Abertura do Bloco C"

    ''' <summary>
    ''' Opens block C with Movimento defaulting to "0".
    ''' </summary>
    Function Registro_C001(Optional Movimento As String = "0") As Boolean

#End Region

#Region "Registro C010: Identificação do Estabelecimento"

    ''' <summary>
    ''' Cnpj then Indicador, both "".
    ''' </summary>
    Function Registro_C010(Optional Cnpj As String = "", Optional Indicador As String = "") As Boolean

#End Region

#Region "Registro C100: Documento - Nota Fiscal (código 01), Nota Fiscal Avulsa (código 1B), Nota Fiscal de Produtor (código 04), NF-e (código 55) e NFC-e (código 65)"

    ''' <summary>
    ''' Takes 28 parameters, the longest list after Registro_C170. Four have non-empty defaults:
    ''' Operacao "1", Emitente "1", Pagamento "0" and IndicadorFrete "0". The tax fields run
    ''' BaseICMS, ValorICMS, BaseICMSST, ValorICMSST, then values only for IPI, PIS, Cofins and the
    ''' two ST forms. A missing positional argument shifts every later amount into its neighbour's
    ''' field.
    ''' </summary>
    Function Registro_C100(Optional Operacao As String = "1", Optional Emitente As String = "1", Optional Codigo As String = "", Optional CodModelo As String = "", Optional CodSituacao As String = "", Optional Serie As String = "", Optional NumeroDocumento As String = "", Optional NFeChave As String = "", Optional DtEmissao As String = "", Optional DtEntradaSaida As String = "", Optional ValorTotal As String = "", Optional Pagamento As String = "0", Optional Desconto As String = "", Optional Abatimento As String = "", Optional TotalProduto As String = "", Optional IndicadorFrete As String = "0", Optional ValorFrete As String = "", Optional ValorSeguro As String = "", Optional OutrasDespesas As String = "", Optional BaseICMS As String = "", Optional ValorICMS As String = "", Optional BaseICMSST As String = "", Optional ValorICMSST As String = "", Optional ValorIPI As String = "", Optional ValorPIS As String = "", Optional ValorCOFINS As String = "", Optional ValorPISST As String = "", Optional ValorCOFINSST As String = "") As Boolean

#End Region

#Region "Registro C110: Informação Complementar da Nota Fiscal"

    ''' <summary>
    ''' Same shape as Registro_0450 and Registro_A110.
    ''' </summary>
    Function Registro_C110(Optional CodInformacao As String = "", Optional Informacao As String = "") As Boolean

#End Region

#Region "Registro C111: Processo Referenciado"

    ''' <summary>
    ''' Processo first, then Origem defaulting to "1". C188, C198, C489, C499, C509, C609, C830 and
    ''' C890 share this shape and default, so Registro_C111("123") sends Processo "123" with Origem
    ''' "1".
    ''' </summary>
    Function Registro_C111(Optional Processo As String = "", Optional Origem As String = "1") As Boolean

#End Region

#Region "Registro C120: Complemento de Documento (Operações de Importação)"

    ''' <summary>
    ''' Five parameters, all "". The import document type comes before its number, followed by the
    ''' PIS and Cofins import values, with NumACDRAW last.
    ''' </summary>
    Function Registro_C120(Optional DocumentoImportacao As String = "", Optional NumeroDocumentoImportacao As String = "", Optional PISImportacao As String = "", Optional COFINSImportacao As String = "", Optional NumACDRAW As String = "") As Boolean

#End Region

#Region "Registro C170: Complemento de Documento - Itens do Documento (códigos 01, 1B, 04 e 55)"

    ''' <summary>
    ''' Registro_C170 has 34 parameters, all String. Dropping one in a positional call shifts every
    ''' later value into the wrong field without a compile error, so prefer named arguments.
    ''' IndicaPeriodo defaults to "1", the numeric values but QdePIS, AliquotaCOFINS and QdeCOFINS to
    ''' "0,00", and the rest to "".
    ''' </summary>
    Function Registro_C170(Optional Item As String = "", Optional CodProduto As String = "", Optional Descricao As String = "", Optional Qde As String = "0,00", Optional Unidade As String = "", Optional Valor As String = "0,00", Optional Desconto As String = "0,00", Optional Movimento As String = "", Optional CstICMS As String = "", Optional CFOP As String = "", Optional CodNatureza As String = "", Optional BaseICMS As String = "0,00", Optional AliquotaICMS As String = "0,00", Optional ValorICMS As String = "0,00", Optional BaseICMSst As String = "0,00", Optional AliquotaICMSst As String = "0,00", Optional ValorICMSst As String = "0,00", Optional IndicaPeriodo As String = "1", Optional CstIPI As String = "", Optional CodEnquadramento As String = "", Optional BaseIPI As String = "0,00", Optional AliquotaIPI As String = "0,00", Optional ValorIPI As String = "0,00", Optional CstPIS As String = "", Optional BasePIS As String = "0,00", Optional AliquotaPIS As String = "0,00", Optional QdePIS As String = "", Optional ValorPIS As String = "0,00", Optional CstCOFINS As String = "", Optional BaseCOFINS As String = "0,00", Optional AliquotaCOFINS As String = "", Optional QdeCOFINS As String = "", Optional ValorCOFINS As String = "0,00", Optional CodContaAnalitica As String = "") As Boolean

#End Region

#Region "Registro C180: Consolidação das Notas Fiscais Eletronicas"

    ''' <summary>
    ''' Modelo defaults to "55" and the rest default to "". Registro_C190 declares the same seven
    ''' parameters with the same defaults, so only the function name chosen separates the two.
    ''' </summary>
    Function Registro_C180(Optional Modelo As String = "55", Optional DtInicio As String = "", Optional DtFinal As String = "", Optional Item As String = "", Optional Ncm As String = "", Optional ExIPI As String = "", Optional Total As String = "") As Boolean

#End Region

#Region "Registro C181: Detalhamento PIS/PASEP"

    ''' <summary>
    ''' Ten parameters of PIS detail with no leading Cnpj. Registro_C191 has the corresponding
    ''' fields with Cnpj added in front, so a positional call moved from here to Registro_C191
    ''' shifts each value one field.
    ''' </summary>
    Function Registro_C181(Optional CstPIS As String = "", Optional Cfop As String = "", Optional Valor As String = "", Optional Desconto As String = "", Optional BasePIS As String = "", Optional AliquotaPIS As String = "", Optional QdePIS As String = "", Optional RealPIS As String = "", Optional ValorPIS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C185: Detalhamento COFINS"

    ''' <summary>
    ''' Cofins counterpart of Registro_C181: the same ten positions with Cofins names.
    ''' </summary>
    Function Registro_C185(Optional CstCOFINS As String = "", Optional Cfop As String = "", Optional Valor As String = "", Optional Desconto As String = "", Optional BaseCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional QdeCOFINS As String = "", Optional RealCOFINS As String = "", Optional ValorCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C188: Processo Referenciado"

    ''' <summary>
    ''' Same shape as Registro_C111; Origem defaults to "1".
    ''' </summary>
    Function Registro_C188(Optional Processo As String = "", Optional Origem As String = "1") As Boolean

#End Region

#Region "Registro C190: Registro Analítico do Documento (códigos 01, 1B, 04 e 55)"
    ''' <summary>
    ''' Same signature as Registro_C180, including Modelo defaulting to "55".
    ''' </summary>
    Function Registro_C190(Optional Modelo As String = "55", Optional DtInicio As String = "", Optional DtFinal As String = "", Optional Item As String = "", Optional Ncm As String = "", Optional ExIPI As String = "", Optional Total As String = "") As Boolean
#End Region

#Region "Registro C191: Detalhamento PIS/PASEP"

    ''' <summary>
    ''' Takes 11 parameters, with Cnpj first. AliquotaPorcentoPIS and AliquotaRealPIS are two
    ''' separate rate parameters with QdePIS between them. Swapping them in a positional call
    ''' compiles without error.
    ''' </summary>
    Function Registro_C191(Optional Cnpj As String = "", Optional CstPIS As String = "", Optional Cfop As String = "", Optional ValorItem As String = "", Optional Desconto As String = "", Optional BasePIS As String = "", Optional AliquotaPorcentoPIS As String = "", Optional QdePIS As String = "", Optional AliquotaRealPIS As String = "", Optional ValorPIS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C195: Detalhamento COFINS"

    ''' <summary>
    ''' Cofins counterpart of Registro_C191, with the same 11 positions.
    ''' </summary>
    Function Registro_C195(Optional Cnpj As String = "", Optional CstCOFINS As String = "", Optional Cfop As String = "", Optional ValorItem As String = "", Optional Desconto As String = "", Optional BaseCOFINS As String = "", Optional AliquotaPorcentoCOFINS As String = "", Optional QdeCOFINS As String = "", Optional AliquotaRealCOFINS As String = "", Optional ValorCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C198: Processo Referenciado"

    ''' <summary>
    ''' Same shape as Registro_C111; Origem defaults to "1".
    ''' </summary>
    Function Registro_C198(Optional Processo As String = "", Optional Origem As String = "1") As Boolean

#End Region

#Region "Registro C199: Informações Complementares de Documentos Fiscais"

    ''' <summary>
    ''' TpDocumento defaults to "1" and the other four default to "". A call with only Documento
    ''' still passes "1" as the type.
    ''' </summary>
    Function Registro_C199(Optional TpDocumento As String = "1", Optional Documento As String = "", Optional ValorPIS As String = "", Optional ValorCOFINS As String = "", Optional NumAtoDRAW As String = "") As Boolean

#End Region

#Region "Registro C380: Consolidação das Notas Fiscais Eletrônicas"

    ''' <summary>
    ''' Modelo defaults to "" here, unlike the "55" of Registro_C180 and Registro_C190. This
    ''' function also takes a document number range, NumInicio and NumFinal, and has Cancelado last.
    ''' </summary>
    Function Registro_C380(Optional Modelo As String = "", Optional DtInicio As String = "", Optional DtFinal As String = "", Optional NumInicio As String = "", Optional NumFinal As String = "", Optional Total As String = "", Optional Cancelado As String = "") As Boolean

#End Region

#Region "Registro C381: Detalhamento PIS/PASEP"

    ''' <summary>
    ''' Nine parameters, with CodProduto second, right after CstPIS. In Registro_C481 and
    ''' Registro_C485 the product code sits eighth instead, so the two families can't share
    ''' positional calls.
    ''' </summary>
    Function Registro_C381(Optional CstPIS As String = "", Optional CodProduto As String = "", Optional Valor As String = "", Optional BasePIS As String = "", Optional AliquotaPorcentoPIS As String = "", Optional QdePIS As String = "", Optional AliquotaRealPIS As String = "", Optional ValorPIS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C385: Detalhamento COFINS"

    ''' <summary>
    ''' Cofins counterpart of Registro_C381, with CodProduto in the same second position.
    ''' </summary>
    Function Registro_C385(Optional CstCOFINS As String = "", Optional CodProduto As String = "", Optional Valor As String = "", Optional BaseCOFINS As String = "", Optional AliquotaPorcentoCOFINS As String = "", Optional QdeCOFINS As String = "", Optional AliquotaRealCOFINS As String = "", Optional ValorCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C395: Documentos Fiscais II - Notas Fiscais de Serviços de Telecomunicação (Código 21) e de Energia Elétrica, Água e Gás (Código 22)"

    ''' <summary>
    ''' Seven parameters, all "": Modelo, participant, series, sub-series, number, date and Total.
    ''' </summary>
    Function Registro_C395(Optional Modelo As String = "", Optional CodParticipante As String = "", Optional Serie As String = "", Optional SubSerie As String = "", Optional NumDocumento As String = "", Optional DtEmissao As String = "", Optional Total As String = "") As Boolean

#End Region

#Region "Registro C396: Detalhamento dos Itens"

    Function Registro_C396(Optional CodProduto As String = "", Optional Valor As String = "", Optional Desconto As String = "", Optional CodBase As String = "", Optional CstPIS As String = "", Optional ValorPIS As String = "", Optional CstCOFINS As String = "", Optional BaseCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional CreditoCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C400: Equipamento ECF (código 2E e 2D)"

    ''' <summary>
    ''' Four equipment parameters, all "", with CodModelo before Modelo.
    ''' </summary>
    Function Registro_C400(Optional CodModelo As String = "", Optional Modelo As String = "", Optional SerieECF As String = "", Optional EcfCaixa As String = "") As Boolean

#End Region

#Region "Registro C405: Redução Z (códigos 2E e 2D)"

    ''' <summary>
    ''' Six parameters. CRO, CRZ, NumCOOFinal and GtFinal are Strings like everything else, so any
    ''' numeric form or padding is left to the caller and the implementer.
    ''' </summary>
    Function Registro_C405(Optional DtMovimento As String = "", Optional CRO As String = "", Optional CRZ As String = "", Optional NumCOOFinal As String = "", Optional GtFinal As String = "", Optional VendaBruta As String = "") As Boolean

#End Region

#Region "Registro C481: Detalhamento das Operações de PIS/PASEP (Itens NFC-e, NF-e, NF)"

    ''' <summary>
    ''' Nine parameters with CodProduto eighth, just before Cta. Named arguments avoid mixing this
    ''' up with the Registro_C381 order.
    ''' </summary>
    Function Registro_C481(Optional CstPIS As String = "", Optional Valor As String = "", Optional BasePIS As String = "", Optional AliquotaPorcentoPIS As String = "", Optional QdePIS As String = "", Optional AliquotaRealPIS As String = "", Optional ValorPIS As String = "", Optional CodProduto As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C485: Detalhamento dos Itens do Documento (Códigos 02 – Cupom Fiscal PAF-ECF, 2D – Cupom Fiscal ECF, 2E - Cupom Fiscal Eletrônico SAT-CF-e e 59 - Cupom Fiscal Eletrônico) (REG C400)"

    ''' <summary>
    ''' Cofins counterpart of Registro_C481, in the same nine positions.
    ''' </summary>
    Function Registro_C485(Optional CstCOFINS As String = "", Optional Valor As String = "", Optional BaseCOFINS As String = "", Optional AliquotaPorcentoCOFINS As String = "", Optional QdeCOFINS As String = "", Optional AliquotaRealCOFINS As String = "", Optional ValorCOFINS As String = "", Optional CodProduto As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C489: Processo Referenciado"

    ''' <summary>
    ''' Same shape as Registro_C111; Origem defaults to "1".
    ''' </summary>
    Function Registro_C489(Optional Processo As String = "", Optional Origem As String = "1") As Boolean

#End Region

#Region "Registro C490: Livro Diário Resumido com Escrituração Detalhada de Nota Fiscal (Código 2D)"

    ''' <summary>
    ''' Three parameters: period start, period end, then Modelo. Modelo defaults to "" here, not to
    ''' "55" as in Registro_C180.
    ''' </summary>
    Function Registro_C490(Optional DtInicio As String = "", Optional DtFinal As String = "", Optional Modelo As String = "") As Boolean

#End Region

#Region "Registro C491: Detalhamento dos Itens do Documento"

    ''' <summary>
    ''' Ten parameters with CodProduto first, followed by the situation code, Cfop and Total.
    ''' </summary>
    Function Registro_C491(Optional CodProduto As String = "", Optional CstPIS As String = "", Optional Cfop As String = "", Optional Total As String = "", Optional BasePIS As String = "", Optional AliquotaPorcentoPIS As String = "", Optional QdePIS As String = "", Optional AliquotaRealPIS As String = "", Optional ValorPIS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C495: Detalhamento dos Itens do Documento"

    ''' <summary>
    ''' Cofins counterpart of Registro_C491, with the same ten positions.
    ''' </summary>
    Function Registro_C495(Optional CodProduto As String = "", Optional CstCOFINS As String = "", Optional Cfop As String = "", Optional Total As String = "", Optional BaseCOFINS As String = "", Optional AliquotaPorcentoCOFINS As String = "", Optional QdeAliquta As String = "", Optional AliquotaRealPIS As String = "", Optional ValorCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C499: Processo Referenciado"

    Function Registro_C499(Optional Processo As String = "", Optional Origem As String = "1") As Boolean

#End Region

#Region "Registro C500: Documento Fiscal - Nota Fiscal De Energia Elétrica (Modelo 06), Nota Fiscal De Fornecimento De Água Canalizada (Modelo 29) E Nota Fiscal De Fornecimento De Gás (Modelo 28)"

    ''' <summary>
    ''' Takes 13 parameters, all "". CodInformacao sits between ValorICMS and the PIS and Cofins
    ''' values, so it is easy to skip by accident in a positional call.
    ''' </summary>
    Function Registro_C500(Optional CodParticipante As String = "", Optional Modelo As String = "", Optional Situacao As String = "", Optional Serie As String = "", Optional SubSerie As String = "", Optional Nota As String = "", Optional DtEmissao As String = "", Optional DtEntrada As String = "", Optional Total As String = "", Optional ValorICMS As String = "", Optional CodInformacao As String = "", Optional ValorPIS As String = "", Optional ValorCOFINS As String = "") As Boolean

#End Region

#Region "Registro C501 - Registro Analítico das Notas Fiscais"

    ''' <summary>
    ''' Seven parameters, with CodBaseCredito third, between Total and BasePIS.
    ''' </summary>
    Function Registro_C501(Optional CstPIS As String = "", Optional Total As String = "", Optional CodBaseCredito As String = "", Optional BasePIS As String = "", Optional AliquotaPIS As String = "", Optional ValorPIS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C505"

    ''' <summary>
    ''' Cofins counterpart of Registro_C501, with the same seven positions.
    ''' </summary>
    Function Registro_C505(Optional CstCOFINS As String = "", Optional Total As String = "", Optional CodBaseCredito As String = "", Optional BaseCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional ValorCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C509: Processo Referenciado"

    Function Registro_C509(Optional Processo As String = "", Optional Origem As String = "1") As Boolean

#End Region

#Region "Registro C600: Consolidação das Notas Fiscais Mod. 06, 28 E 29"

    ''' <summary>
    ''' Takes 21 parameters, all Strings, including the counts QdeDocumento and QdeCancelado. The
    ''' ICMS and ST fields come before ValorPIS and ValorCOFINS, which close the list.
    ''' </summary>
    Function Registro_C600(Optional Modelo As String = "", Optional CodMunicipio As String = "", Optional Serie As String = "", Optional SubSerie As String = "", Optional CodClasse As String = "", Optional QdeDocumento As String = "", Optional QdeCancelado As String = "", Optional DtDocumento As String = "", Optional Total As String = "", Optional Desconto As String = "", Optional Consumo As String = "", Optional ValorAcumulado As String = "", Optional ServicoNTributado As String = "", Optional ValorTerceiro As String = "", Optional Despesa As String = "", Optional BaseICMS As String = "", Optional ValorICMS As String = "", Optional BaseST As String = "", Optional ValorST As String = "", Optional ValorPIS As String = "", Optional ValorCOFINS As String = "") As Boolean

#End Region

#Region "Registro C601: Detalhamento PIS/PASEP (Notas Fiscais De Energia Elétrica, Água, Gás Canalizado E Telecomunicações)"

    ''' <summary>
    ''' Six parameters: situation code, value, base, PorcentoPIS, PIS value and account.
    ''' </summary>
    Function Registro_C601(Optional CstPIS As String = "", Optional Valor As String = "", Optional BasePIS As String = "", Optional PorcentoPIS As String = "", Optional ValorPIS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C605: Detalhamento do COFINS (Notas Fiscais De Energia Elétrica, Água, Gás Canalizado E Telecomunicações)"

    ''' <summary>
    ''' Cofins counterpart of Registro_C601.
    ''' </summary>
    Function Registro_C605(Optional CstCOFINS As String = "", Optional Valor As String = "", Optional BaseCOFINS As String = "", Optional PorcentoCOFINS As String = "", Optional ValorCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C609: Processo Referenciado"

    Function Registro_C609(Optional Processo As String = "", Optional Origem As String = "1") As Boolean

#End Region

#Region "Registro C800: Cupom Fiscal Eletrônico – CF-e SAT (Código 59 )"

    ''' <summary>
    ''' Takes 16 parameters. CnpjCpf is a single field for either identifier, and Serie and
    ''' ChaveCUPOM come after the totals rather than next to NumCUPOM. The ST values ValorPISst and
    ''' ValorCOFINSst are last.
    ''' </summary>
    Function Registro_C800(Optional Modelo As String = "", Optional Situacao As String = "", Optional NumCUPOM As String = "", Optional DtEmissao As String = "", Optional Total As String = "", Optional ValorPIS As String = "", Optional ValorCOFINS As String = "", Optional CnpjCpf As String = "", Optional Serie As String = "", Optional ChaveCUPOM As String = "", Optional Desconto As String = "", Optional ValorMercadoria As String = "", Optional DespesaAcrescimo As String = "", Optional ValorICMS As String = "", Optional ValorPISst As String = "", Optional ValorCOFINSst As String = "") As Boolean

#End Region

#Region "Registro C810: Detalhamento das Operações de PIS/COFINS (Itens CF-e)"

    ''' <summary>
    ''' Takes 12 parameters, with Cfop first and PIS before Cofins, each as code, base, rate and
    ''' value. Registro_C820, C870 and C880 declare the identical list, so the same named-argument
    ''' call compiles against all four.
    ''' </summary>
    Function Registro_C810(Optional Cfop As String = "", Optional TotalItem As String = "", Optional CodProduto As String = "", Optional CstPIS As String = "", Optional BasePIS As String = "", Optional AliquotaPIS As String = "", Optional ValorPIS As String = "", Optional CstCOFINS As String = "", Optional BaseCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional ValorCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C820: Detalhamento das Operações de PIS/COFINS (Itens CF-e)"

    ''' <summary>
    ''' Identical parameter list to Registro_C810.
    ''' </summary>
    Function Registro_C820(Optional Cfop As String = "", Optional TotalItem As String = "", Optional CodProduto As String = "", Optional CstPIS As String = "", Optional BasePIS As String = "", Optional AliquotaPIS As String = "", Optional ValorPIS As String = "", Optional CstCOFINS As String = "", Optional BaseCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional ValorCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C830: Processo Referenciado"

    Function Registro_C830(Optional Processo As String = "", Optional Origem As String = "1") As Boolean

#End Region

#Region "Registro C860: Identificação do Equipamento SAT-CF-e"

    ''' <summary>
    ''' Five parameters. DocInicio and DocFinal give a document range as text, with Modelo, SerieSAT
    ''' and DtEmissao first.
    ''' </summary>
    Function Registro_C860(Optional Modelo As String = "", Optional SerieSAT As String = "", Optional DtEmissao As String = "", Optional DocInicio As String = "", Optional DocFinal As String = "") As Boolean

#End Region

#Region "Registro C870: Detalhamento das Operações de PIS/COFINS (Itens CF-e)"

    Function Registro_C870(Optional Cfop As String = "", Optional TotalItem As String = "", Optional CodProduto As String = "", Optional CstPIS As String = "", Optional BasePIS As String = "", Optional AliquotaPIS As String = "", Optional ValorPIS As String = "", Optional CstCOFINS As String = "", Optional BaseCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional ValorCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C880: Detalhamento das Operações de PIS/COFINS (Itens CF-e)"

    ''' <summary>
    ''' Identical parameter list to Registro_C810 and Registro_C870.
    ''' </summary>
    Function Registro_C880(Optional Cfop As String = "", Optional TotalItem As String = "", Optional CodProduto As String = "", Optional CstPIS As String = "", Optional BasePIS As String = "", Optional AliquotaPIS As String = "", Optional ValorPIS As String = "", Optional CstCOFINS As String = "", Optional BaseCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional ValorCOFINS As String = "", Optional Cta As String = "") As Boolean

#End Region

#Region "Registro C890: Processo Referenciado"

    Function Registro_C890(Optional Processo As String = "", Optional Origem As String = "1") As Boolean

#End Region

#Region "Registro C990: Encerramento do Bloco C"

    Function Registro_C990() As Boolean

#End Region

#End Region

#Region "BLOCO D"

#Region "Registro D001: Abertura do Bloco D"

    ''' <summary>
    ''' Opens block D with Movimento defaulting to "0".
    ''' </summary>
    Function Registro_D001(Optional Movimento As String = "0") As Boolean

#End Region

#Region "Registro D010: Identificação do Estabelecimento"

    ''' <summary>
    ''' Besides CNPJ, this takes QTD_REG_BLC, a second parameter no other establishment function
    ''' has. It is text like every other field.
    ''' </summary>
    Function Registro_D010(Optional CNPJ As String = "", Optional QTD_REG_BLC As String = "") As Boolean

#End Region

#Region "Registro D100: Nota Fiscal De Serviço De Transporte (Código 07), De Conhecimento De Transporte Rodoviário De Cargas (Código 08), De Conhecimento De Transporte De Cargas Avulso (Código 8B), De Conhecimento de Transporte Aquaviário De Cargas (Código 09), De Conhecimento Aéreo (Códigos 10), De Conhecimento de Transporte Ferroviário De Cargas (Código 11), Bilhete De Passagem Rodoviário (Código 13), Bilhete De Passagem Aquaviário (Código 14), Bilhete De Passagem E Nota De Bagagem (Código 15), Bilhete De Passagem Ferroviário (Código 16), Despacho De Transporte (Código 17), Resumo De Movimento Diário (Código 18), Conhecimento de Transporte Multimodal de Cargas (Código 26), Nota Fiscal De Transporte Ferroviário De Carga (Código 27), Nota Fiscal De Serviço De Transporte Ferroviário (Código 57)(CTeOS - Registro de Conhecimento de Transporte Eletrônico Outros Serviços)" 

    ''' <summary>
    ''' Takes 22 parameters. CHV_CTE and CHV_CTE_REF are separated by DT_DOC, DT_A_P and TPCTe, so a
    ''' positional call that leaves out TPCTe puts the referenced key into TPCTe. Unlike
    ''' Registro_C100, IND_OPER and IND_EMIT have no default code.
    ''' </summary>
    Function Registro_D100(Optional IND_OPER As String = "", Optional IND_EMIT As String = "", Optional COD_PART As String = "", Optional COD_MOD As String = "", Optional COD_SIT As String = "", Optional SER As String = "", Optional SUBSERIE As String = "", Optional NUM_DOC As String = "", Optional CHV_CTE As String = "", Optional DT_DOC As String = "", Optional DT_A_P As String = "", Optional TPCTe As String = "", Optional CHV_CTE_REF As String = "", Optional VL_DOC As String = "", Optional VL_DESC As String = "", Optional IND_FRT As String = "", Optional VL_SERV As String = "", Optional VL_BC_ICMS As String = "", Optional VL_ICMS As String = "", Optional VL_NT As String = "", Optional COD_INF As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D101: Detalhamento da Contribuição para o PIS/PASEP Relativo à Prestação de Serviço"

    ''' <summary>
    ''' Eight parameters: IND_NAT_FRT first, then item value, situation code, NAT_BC_CRED, base,
    ''' rate, value and account.
    ''' </summary>
    Function Registro_D101(Optional IND_NAT_FRT As String = "", Optional VL_ITEM As String = "", Optional CstPIS As String = "", Optional NAT_BC_CRED As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D105: Detalhamento da Contribuição para a Cofins Relativo à Prestação de Serviço"

    ''' <summary>
    ''' Cofins counterpart of Registro_D101, with the same eight positions.
    ''' </summary>
    Function Registro_D105(Optional IND_NAT_FRT As String = "", Optional VL_ITEM As String = "", Optional CstCOFINS As String = "", Optional NAT_BC_CRED As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D111: Processo Referenciado"

    Function Registro_D111(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region " Registro D200: Consolidação da Prestação de Serviço de Transporte Aéreo de Cargas do Documento de Transporte - Conhecimento de Transporte Eletrônico Aéreo (Códigos 09, 10 e 11)"

    ''' <summary>
    ''' Ten parameters describing a document range, NUM_DOC_INI to NUM_DOC_FIN, then CFOP, DT_REF,
    ''' VL_DOC and VL_DESC. There are no PIS or Cofins fields in this signature.
    ''' </summary>
    Function Registro_D200(Optional COD_MOD As String = "", Optional COD_SIT As String = "", Optional SER As String = "", Optional SUBSERIE As String = "", Optional NUM_DOC_INI As String = "", Optional NUM_DOC_FIN As String = "", Optional CFOP As String = "", Optional DT_REF As String = "", Optional VL_DOC As String = "", Optional VL_DESC As String = "") As Boolean

#End Region

#Region "Registro D201: Detalhamento da Contribuição para o PIS/PASEP Relativo à Prestação de Serviço de Transporte Aéreo de Cargas do Documento de Transporte - Conhecimento de Transporte Eletrônico Aéreo (Cód. 09, 10 e 11)"

    ''' <summary>
    ''' Six parameters: situation code, item value, base, rate, value and account.
    ''' </summary>
    Function Registro_D201(Optional CstPIS As String = "", Optional VL_ITEM As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D205: Detalhamento da Contribuição para o PIS/PASEP Relativo à Prestação de Serviço de Transporte Aéreo de Cargas do Documento de Transporte Rodoviário Eletrônico - CT-e (Código 8)"

    ''' <summary>
    ''' Six parameters in the same positions as Registro_D201, using the Cofins names CstCOFINS,
    ''' VL_BC_COFINS, AliquotaCOFINS and VL_COFINS.
    ''' </summary>
    Function Registro_D205(Optional CstCOFINS As String = "", Optional VL_ITEM As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D209: Processo Referenciado"

    Function Registro_D209(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro D300: Serviços de Telecomunicação, Transmissão de Dados, Análogas e também Multimídia - Notas Fiscais (Modelo 21) e (Modelo 22)"

    ''' <summary>
    ''' Takes 18 parameters. Unlike the D200 family, PIS and Cofins go in the same call, with the
    ''' PIS fields (code, base, rate, value) before the Cofins ones. The third parameter must be
    ''' named SERSERIE in named calls.
    ''' </summary>
    Function Registro_D300(Optional COD_MOD As String = "", Optional SER As String = "", Optional SERSERIE As String = "", Optional NUM_DOC_INI As String = "", Optional NUM_DOC_FIN As String = "", Optional CFOP As String = "", Optional DT_REF As String = "", Optional VL_DOC As String = "", Optional VL_DESC As String = "", Optional CstPIS As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional CstCOFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D309: Processo Referenciado"

    Function Registro_D309(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro D350: Serviços de Telecomunicação, Transmissão de Dados e Análogas - ECF (Códigos 2D E 2E)"

    ''' <summary>
    ''' Takes 22 parameters. PIS and Cofins each have a value base with its rate and a quantity base
    ''' with its own rate, so each contribution takes six positions; for PIS these run CstPIS,
    ''' VL_BC_PIS, AliquotaPIS, QUANT_BC_PIS, AliquotaPIS_QUANT, VL_PIS.
    ''' </summary>
    Function Registro_D350(Optional COD_MOD As String = "", Optional ECF_MOD As String = "", Optional ECF_FAB As String = "", Optional DT_DOC As String = "", Optional CRO As String = "", Optional CRZ As String = "", Optional NUM_COO_FIN As String = "", Optional GT_FIN As String = "", Optional VL_BRT As String = "", Optional CstPIS As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional QUANT_BC_PIS As String = "", Optional AliquotaPIS_QUANT As String = "", Optional VL_PIS As String = "", Optional CstCOFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional QUANT_BC_COFINS As String = "", Optional AliquotaCOFINS_QUANT As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D359: Processo Referenciado"

    Function Registro_D359(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro D500: Documento Fiscal - Nota Fiscal De Serviço De Comunicação (Modelo 36), Nota Fiscal De Serviço De Telecomunicação (Modelo 37)"

    ''' <summary>
    ''' Takes 21 parameters, all "". IND_OPER and IND_EMIT have no default here, unlike Emitente in
    ''' Registro_A100 and Registro_C100. VL_PIS and VL_COFINS are the last two.
    ''' </summary>
    Function Registro_D500(Optional IND_OPER As String = "", Optional IND_EMIT As String = "", Optional COD_PART As String = "", Optional COD_MOD As String = "", Optional COD_SIT As String = "", Optional SER As String = "", Optional SUBSERIE As String = "", Optional NUM_DOC As String = "", Optional DT_DOC As String = "", Optional DT_A_P As String = "", Optional VL_DOC As String = "", Optional VL_DESC As String = "", Optional VL_SERV As String = "", Optional VL_SERV_NT As String = "", Optional VL_TERC As String = "", Optional VL_DA As String = "", Optional VL_BC_ICMS As String = "", Optional VL_ICMS As String = "", Optional COD_INF As String = "", Optional VL_PIS As String = "", Optional VL_COFINS As String = "") As Boolean

#End Region

#Region "Registro D501: Detalhamento da Prestação"

    ''' <summary>
    ''' Seven parameters, with NAT_BC_CRED third, between the item value and the base.
    ''' </summary>
    Function Registro_D501(Optional CstPIS As String = "", Optional VL_ITEM As String = "", Optional NAT_BC_CRED As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D505: Detalhamento do Documento - Serviços de Comunicação, Nota Fiscal (Modelo 36)"

    ''' <summary>
    ''' Cofins counterpart of Registro_D501, with the same seven positions.
    ''' </summary>
    Function Registro_D505(Optional CstCOFINS As String = "", Optional VL_ITEM As String = "", Optional NAT_BC_CRED As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D509: Processo Referenciado"

    Function Registro_D509(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro D600: Consolidação de Prestação de Serviços de Telecomunicação, Transmissão de Dados e Análogas - Notas Fiscais Modelo 07"

    ''' <summary>
    ''' Takes 18 parameters. QTD_CONS is text, and the range DT_DOC_INI to DT_DOC_FIN comes before
    ''' the amounts, which end with VL_PIS and VL_COFINS.
    ''' </summary>
    Function Registro_D600(Optional COD_MOD As String = "", Optional COD_MUN As String = "", Optional SER As String = "", Optional SUBSERIE As String = "", Optional IND_REC As String = "", Optional QTD_CONS As String = "", Optional DT_DOC_INI As String = "", Optional DT_DOC_FIN As String = "", Optional VL_DOC As String = "", Optional VL_DESC As String = "", Optional VL_SERV As String = "", Optional VL_SERV_NT As String = "", Optional VL_TERC As String = "", Optional VL_DA As String = "", Optional VL_BC_ICMS As String = "", Optional VL_ICMS As String = "", Optional VL_PIS As String = "", Optional VL_COFINS As String = "") As Boolean

#End Region

#Region "Registro D601: Detalhamento da Prestação PIS/PASEP"

    ''' <summary>
    ''' Eight parameters with COD_CLASS first, followed by item value, discount, situation code,
    ''' base, rate, value and account.
    ''' </summary>
    Function Registro_D601(Optional COD_CLASS As String = "", Optional VL_ITEM As String = "", Optional VL_DESC As String = "", Optional CstPIS As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D605: Detalhamento da Prestação COFINS"

    ''' <summary>
    ''' Cofins counterpart of Registro_D601.
    ''' </summary>
    Function Registro_D605(Optional COD_CLASS As String = "", Optional VL_ITEM As String = "", Optional VL_DESC As String = "", Optional CstCOFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro D609: Processo Referenciado"

    Function Registro_D609(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro D990: Encerramento do Bloco D"

    Function Registro_D990() As Boolean

#End Region

#End Region

#Region "BLOCO F"

#Region "Registro F001: Abertura do Bloco F"

    ''' <summary>
    ''' Opens block F with Movimento defaulting to "0".
    ''' </summary>
    Function Registro_F001(Optional Movimento As String = "0") As Boolean

#End Region

#Region "Registro F010: Identificação do Estabelecimento"

    ''' <summary>
    ''' Takes only a CNPJ, like Registro_A010.
    ''' </summary>
    Function Registro_F010(Optional CNPJ As String = "") As Boolean

#End Region

#Region "Registro F100: Demais Documentos e Operações Geradoras De Contribuição e Créditos"

    ''' <summary>
    ''' Takes 18 parameters. The PIS group (CstPIS through VL_PIS) comes before the Cofins group.
    ''' NAT_BC_CRED and IND_ORIG_CRED follow both groups, then the account, the cost centre, and
    ''' DESC_DOC_OPER last.
    ''' </summary>
    Function Registro_F100(Optional IND_OPER As String = "", Optional COD_PART As String = "", Optional COD_ITEM As String = "", Optional DT_OPER As String = "", Optional VL_OPER As String = "", Optional CstPIS As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional CstCOFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional NAT_BC_CRED As String = "", Optional IND_ORIG_CRED As String = "", Optional COD_CTA As String = "", Optional COD_CCUS As String = "", Optional DESC_DOC_OPER As String = "") As Boolean

#End Region

#Region "Registro F111: Processo Referenciado"

    Function Registro_F111(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro F120: Crédito sobre Encargos de Depreciação e Amortização de Bens Imobilizados Adquiridos ou Produzidos a Partir De 1º De Julho De 2008 Até 2013"

    ''' <summary>
    ''' Takes 17 parameters, starting with NAT_BC_CRED and the asset identification and use
    ''' indicators. The PIS and Cofins groups follow, and COD_CTA, COD_CCUS and DESC_BEM_IMOB close
    ''' the list.
    ''' </summary>
    Function Registro_F120(Optional NAT_BC_CRED As String = "", Optional IDENT_BEM_IMOB As String = "", Optional IND_ORIG_CRED As String = "", Optional IND_UTIL_BEM_IMOB As String = "", Optional VL_OPER_DEP As String = "", Optional PARC_OPER_NAO_BC_CRED As String = "", Optional CstPIS As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional CstCOFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "", Optional COD_CCUS As String = "", Optional DESC_BEM_IMOB As String = "") As Boolean

#End Region

#Region "Registro F129: Processo Referenciado"

    Function Registro_F129(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro F130: Crédito sobre Encargos de Depreciação e Amortização de Bens Imobilizados Adquiridos ou Produzidos Antes de 1º de Julho de 2008"

    ''' <summary>
    ''' Takes 21 parameters, starting with NUM_PROC, whereas Registro_F120 starts with NAT_BC_CRED.
    ''' The first shared fields are therefore one position later here, and positional calls can't be
    ''' shared between the two.
    ''' </summary>
    Function Registro_F130(Optional NUM_PROC As String = "", Optional NAT_BC_CRED As String = "", Optional IDENT_BEM_IMOB As String = "", Optional IND_ORIG_CRED As String = "", Optional IND_UTIL_BEM_IMOB As String = "", Optional MES_OPER_AQUIS As String = "", Optional VL_OPER_AQUIS As String = "", Optional PARC_OPER_NAO_BC_CRED As String = "", Optional VL_BC_CRED As String = "", Optional IND_NR_PARC As String = "", Optional CstPIS As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional CstCOFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "", Optional COD_CCUS As String = "", Optional DESC_BEM_IMOB As String = "") As Boolean

#End Region

#Region "Registro F139: Processo Referenciado"

    Function Registro_F139(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro F150: Crédito Presumido sobre Estoque de Abertura"

    ''' <summary>
    ''' Takes 13 parameters. The base fields VL_BC_EST and VL_BC_MEN_EST come early, and each
    ''' contribution then has only a code, a rate and a credit value, with no base parameter of its
    ''' own.
    ''' </summary>
    Function Registro_F150(Optional NAT_BC_CRED As String = "", Optional VL_TOT_EST As String = "", Optional EST_IMP As String = "", Optional VL_BC_EST As String = "", Optional VL_BC_MEN_EST As String = "", Optional CstPIS As String = "", Optional AliquotaPIS As String = "", Optional VL_CRED_PIS As String = "", Optional CstCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_CRED_COFINS As String = "", Optional DESC_EST As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro F200: Outras Receitas e Crédito Vinculado à receita das Unidades Imobiliárias Contabilizada no Regime de Competência"

    ''' <summary>
    ''' Takes 21 parameters. CPF_CNPJ_ADQU is a single field for either identifier, and
    ''' PERC_REC_RECEB, IND_NAT_EMP and INF_COMP come after the Cofins group.
    ''' </summary>
    Function Registro_F200(Optional IND_OPER As String = "", Optional UNID_IMOB As String = "", Optional IDENT_EMP As String = "", Optional DESC_UNID_IMOB As String = "", Optional NUM_CONT As String = "", Optional CPF_CNPJ_ADQU As String = "", Optional DT_OPER As String = "", Optional VL_TOT_VEND As String = "", Optional VL_REC_ACUM As String = "", Optional VL_TOT_REC As String = "", Optional CstPIS As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional CstCOFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional PERC_REC_RECEB As String = "", Optional IND_NAT_EMP As String = "", Optional INF_COMP As String = "") As Boolean

#End Region

#Region "Registro F205: Custo dos Imóveis Vendidos e Custo Incorrido das Unidades em Construção Contabilizado no Regime de Caixa"

    ''' <summary>
    ''' Takes 17 parameters: five cost amounts, then a PIS group of code, rate and four credit
    ''' amounts, then a Cofins group of the same shape.
    ''' </summary>
    Function Registro_F205(Optional VL_CUS_INC_AC As String = "", Optional VL_CUS_INC_PER_ESC As String = "", Optional VL_CUS_INC_ACUM As String = "", Optional VL_EXC_BC_CUS_INC_ACUM As String = "", Optional VL_BC_CUS_INC As String = "", Optional CstPIS As String = "", Optional AliquotaPIS As String = "", Optional VL_CRED_PIS_ACUM As String = "", Optional VL_CRED_PIS_DESC_ANT As String = "", Optional VL_CRED_PIS_DESC As String = "", Optional VL_CRED_PIS_DESC_FUT As String = "", Optional CstCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_CRED_COFINS_ACUM As String = "", Optional VL_CRED_COFINS_DESC_ANT As String = "", Optional VL_CRED_COFINS_DESC As String = "", Optional VL_CRED_COFINS_DESC_FUT As String = "") As Boolean

#End Region

#Region "Registro F210 - Custo Orçado de Unidades Imobiliárias Vendidas e Não Concluídas"

    ''' <summary>
    ''' Ten parameters: four cost and base values, then three for PIS (code, rate, credit) and three
    ''' for Cofins.
    ''' </summary>
    Function Registro_F210(Optional VL_CUS_ORC As String = "", Optional VL_EXC As String = "", Optional VL_CUS_ORC_AJU As String = "", Optional VL_BC_CRED As String = "", Optional CstPIS As String = "", Optional AliquotaPIS As String = "", Optional VL_CRED_PIS_UTIL As String = "", Optional CstCOFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_CRED_COFINS_UTIL As String = "") As Boolean

#End Region

#Region "Registro F211: Processo Referenciado"

    Function Registro_F211(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro F500: Apuração da Contribuição e Crédito – Regime de Caixa - Consolidação das Receitas de Vendas de Bens e Prestações de Serviços  (Válido para o período de apuração a partir de 01.01.2016)"

    ''' <summary>
    ''' Takes 15 value-based parameters. Registro_F510 has the same 15 positions, except that
    ''' positions 4–5 and 9–10 hold a quantity base and a quantity rate instead of a value base and
    ''' a percentage rate.
    ''' </summary>
    Function Registro_F500(Optional VL_REC_CAIXA As String = "", Optional CstPIS As String = "", Optional VL_DESC_PIS As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional CstCOFINS As String = "", Optional VL_DESC_COFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_MOD As String = "", Optional CFOP As String = "", Optional COD_CTA As String = "", Optional INFO_COMPL As String = "") As Boolean

#End Region

#Region "Registro F509: Processo Referenciado"

    Function Registro_F509(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro F510: Apuração da Contribuição e Crédito do Regime de Caixa Consolidação das Receitas de Vendas de Bens e Prestações de Serviços . (Válido para o período de apuração a partir de 01.01.2016)"

    ''' <summary>
    ''' Quantity-based counterpart of Registro_F500, with the same first three and last four
    ''' positions.
    ''' </summary>
    Function Registro_F510(Optional VL_REC_CAIXA As String = "", Optional CstPIS As String = "", Optional VL_DESC_PIS As String = "", Optional QUANT_BC_PIS As String = "", Optional AliquotaPIS_QUANT As String = "", Optional VL_PIS As String = "", Optional CstCOFINS As String = "", Optional VL_DESC_COFINS As String = "", Optional QUANT_BC_COFINS As String = "", Optional AliquotaCOFINS_QUANT As String = "", Optional VL_COFINS As String = "", Optional COD_MOD As String = "", Optional CFOP As String = "", Optional COD_CTA As String = "", Optional INFO_COMPL As String = "") As Boolean

#End Region

#Region "Registro F519: Processo Referenciado"

    Function Registro_F519(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro F525: Receitas de Vendas Recebidas Relativas a CPF e CNPJ"

    ''' <summary>
    ''' Ten parameters. CNPJ_CPF is one field for either identifier, and both situation codes are
    ''' passed with no per-contribution amount.
    ''' </summary>
    Function Registro_F525(Optional VL_REC As String = "", Optional IND_REC As String = "", Optional CNPJ_CPF As String = "", Optional NUM_DOC As String = "", Optional COD_ITEM As String = "", Optional VL_REC_DET As String = "", Optional CstPIS As String = "", Optional CstCOFINS As String = "", Optional INFO_COMPL As String = "", Optional COD_CTA As String = "") As Boolean

#End Region

#Region "Registro F550: Apuração da Contribuição e Crédito de Regime de Caixa. Consolidação da Receita Operacional Recebida por Unidade Imobiliária Própria – SCP – (Válidos para o Período de Apuração Iniciado A partir de 01.01.2016).  Código Adotado Pela Contribuição Para O Pis Do Leiaute Da Escrituração. "

    ''' <summary>
    ''' Same 15 positions as Registro_F500; only the first name differs, VL_REC_COMP.
    ''' </summary>
    Function Registro_F550(Optional VL_REC_COMP As String = "", Optional CstPIS As String = "", Optional VL_DESC_PIS As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional CstCOFINS As String = "", Optional VL_DESC_COFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_MOD As String = "", Optional CFOP As String = "", Optional COD_CTA As String = "", Optional INFO_COMPL As String = "") As Boolean

#End Region

#Region "Registro F559: Processo Referenciado"

    Function Registro_F559(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro F560: Apuração da Contribuição e Crédito do Regime de Caixa Consolidação da Receita Operacional Recebida Por Unidade Imobiliária Própria – SCP – (Válidos para o Período de Apuração Iniciado A partir de 01.01.2016).   Código Adotado Pela Contribuição Para O Pis Do Leiaute Da Escrituração"

    ''' <summary>
    ''' Same 15 positions as Registro_F510; only the first name differs, VL_REC_COM.
    ''' </summary>
    Function Registro_F560(Optional VL_REC_COM As String = "", Optional CstPIS As String = "", Optional VL_DESC_PIS As String = "", Optional QUANT_BC_PIS As String = "", Optional AliquotaPIS_QUANT As String = "", Optional VL_PIS As String = "", Optional CstCOFINS As String = "", Optional VL_DESC_COFINS As String = "", Optional QUANT_BC_COFINS As String = "", Optional AliquotaCOFINS_QUANT As String = "", Optional VL_COFINS As String = "", Optional COD_MOD As String = "", Optional CFOP As String = "", Optional COD_CTA As String = "", Optional INFO_COMPL As String = "") As Boolean

#End Region

#Region "Registro F569 - Processo Referenciado"

    Function Registro_F569(Optional NUM_PROC As String = "", Optional IND_PROC As String = "") As Boolean

#End Region

#Region "Registro F600: Contribuição Retida na fonte Código Adotado Pelo Pis Do Leiaute Da Escrituração"

    ''' <summary>
    ''' Ten parameters. VL_RET_PIS and VL_RET_COFINS are passed separately from the overall VL_RET,
    ''' and IND_DESC is last.
    ''' </summary>
    Function Registro_F600(Optional IND_NAT_RET As String = "", Optional DT_RET As String = "", Optional VL_BC_RET As String = "", Optional VL_RET As String = "", Optional COD_RET As String = "", Optional IND_NAT_REC As String = "", Optional CNPJ As String = "", Optional VL_RET_PIS As String = "", Optional VL_RET_COFINS As String = "", Optional IND_DESC As String = "") As Boolean

#End Region

#Region "Registro F700: Deduções Diversas da Contribuição"

    ''' <summary>
    ''' Seven parameters: origin and nature indicators, the PIS and Cofins deductions, the operation
    ''' base, CNPJ and INF_COMP.
    ''' </summary>
    Function Registro_F700(Optional IND_ORI_DED As String = "", Optional IND_NAT_DED As String = "", Optional VL_DED_PIS As String = "", Optional VL_DED_COFINS As String = "", Optional VL_BC_OPER As String = "", Optional CNPJ As String = "", Optional INF_COMP As String = "") As Boolean

#End Region

#Region "Registro F800: Evento de Atualização da Contribuição para o PIS/PASEP e da Cofins"

    ''' <summary>
    ''' Eight parameters, with CNPJ_SUCED third and the PIS and Cofins credits in positions six and
    ''' seven.
    ''' </summary>
    Function Registro_F800(Optional IND_NAT_EVEN As String = "", Optional DT_EVEN As String = "", Optional CNPJ_SUCED As String = "", Optional PA_CONT_CRED As String = "", Optional COD_CRED As String = "", Optional VL_CRED_PIS As String = "", Optional VL_CRED_COFINS As String = "", Optional PER_CRED_CIS As String = "") As Boolean

#End Region

#Region "Registro F990: Encerramento do Bloco F"

    Function Registro_F990() As Boolean

#End Region

#End Region

#Region "BLOCO M"

#Region "Registro M001: Abertura do Bloco M"

    ''' <summary>
    ''' Opens block M with Movimento defaulting to "0".
    ''' </summary>
    Function Registro_M001(Optional Movimento As String = "0") As Boolean

#End Region

#Region "Registro M100: Crédito de PIS/PASEP Relativo ao Período"

    ''' <summary>
    ''' Takes 14 parameters: a value base with its rate, then a quantity base with its rate, then
    ''' the credit, its adjustments, deferred and available amounts, and SLD_CRED last.
    ''' </summary>
    Function Registro_M100(Optional COD_CRED As String = "", Optional IND_CRED_ORI As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional QUANT_BC_PIS As String = "", Optional AliquotaPIS_QUANT As String = "", Optional VL_CRED As String = "", Optional VL_AJUS_ACRES As String = "", Optional VL_AJUS_REDUC As String = "", Optional VL_CRED_DIF As String = "", Optional VL_CRED_DISP As String = "", Optional IND_DESC_CRED As String = "", Optional VL_CRED_DESC As String = "", Optional SLD_CRED As String = "") As Boolean

#End Region

#Region "Registro M105: Detalhamento da Base de Cálculo do Crédito de PIS/PASEP Relativo ao Período"

    ''' <summary>
    ''' Nine parameters in the same positions as Registro_M505, with the PIS names swapped for
    ''' Cofins ones.
    ''' </summary>
    Function Registro_M105(Optional NAT_BC_CRED As String = "", Optional CstPIS As String = "", Optional VL_BC_PIS_TOT As String = "", Optional VL_BC_PIS_CUM As String = "", Optional VL_BC_PIS_NC As String = "", Optional VL_BC_PIS As String = "", Optional QUANT_BC_PIS_TOT As String = "", Optional QUAT_BC_PIS As String = "", Optional DESC_CRED As String = "") As Boolean

#End Region

#Region "Registro M110 - Ajustes do Crédito de Pis/Pasep Relativo Ao Período"

    ''' <summary>
    ''' Six parameters whose names are identical in Registro_M220, M510 and M620, so one
    ''' named-argument call shape compiles against all four adjustment functions.
    ''' </summary>
    Function Registro_M110(Optional IND_AJ As String = "", Optional VL_AJ As String = "", Optional COD_AJ As String = "", Optional NUM_DOC As String = "", Optional DESCR_AJ As String = "", Optional DT_REF As String = "") As Boolean

#End Region

#Region "Registro M200: Consolidação da Contribuição para o PIS/PASEP do Período"

    ''' <summary>
    ''' Twelve parameters that line up positionally with Registro_M600. The non-cumulative values
    ''' come first and VL_TOT_CONT_REC last.
    ''' </summary>
    Function Registro_M200(Optional VL_TOT_CONT_NC_PER As String = "", Optional VL_TOT_CRED_DESC As String = "", Optional VL_TOT_CRED_DESC_ANT As String = "", Optional VL_TOT_CONT_NC_DEV As String = "", Optional VL_RET_NC As String = "", Optional VL_OUT_DED_NC As String = "", Optional VL_CONT_NC_REC As String = "", Optional VL_TOT_CONT_CUM_PER As String = "", Optional VL_RET_CUM As String = "", Optional VL_OUT_DED_CUM As String = "", Optional VL_CONT_CUM_REC As String = "", Optional VL_TOT_CONT_REC As String = "") As Boolean

#End Region

#Region "Registro M210: Detalhamento da Contribuição para o PIS/PASEP do Período"

    ''' <summary>
    ''' Twelve parameters that line up with Registro_M610, apart from the rate and quantity names.
    ''' </summary>
    Function Registro_M210(Optional COD_CONT As String = "", Optional VL_REC_BRT As String = "", Optional VL_BC_CONT As String = "", Optional AliquotaPIS As String = "", Optional QUANT_BC_PIS As String = "", Optional AliquotaPIS_QUANT As String = "", Optional VL_CONT_APUR As String = "", Optional VL_AJUS_ACRES As String = "", Optional VL_AJUS_REDUC As String = "", Optional VL_CONT_DIFER As String = "", Optional VL_CONT_DIFER_ANT As String = "", Optional VL_CONT_PER As String = "") As Boolean

#End Region

#Region "Registro M211: Sociedade Cooperativa – Composição da Base de Cálculo - PIS/PASEP"

    ''' <summary>
    ''' Five parameters with the same names and order as Registro_M611.
    ''' </summary>
    Function Registro_M211(Optional IND_TIP_COOP As String = "", Optional VL_BC_CONT_ANT_EXC_COOP As String = "", Optional VL_EXC_COOP_GER As String = "", Optional VL_EXC_ESP_COOP As String = "", Optional VL_BC_CONT As String = "") As Boolean

#End Region

#Region "Registro M220: Ajustes da Contribuição para o PIS/PASEP Apurada"

    Function Registro_M220(Optional IND_AJ As String = "", Optional VL_AJ As String = "", Optional COD_AJ As String = "", Optional NUM_DOC As String = "", Optional DESCR_AJ As String = "", Optional DT_REF As String = "") As Boolean

#End Region

#Region "Registro M230"

    ''' <summary>
    ''' Six parameters. Registro_M630 has the same positions, with VL_VENDA as its second name.
    ''' </summary>
    Function Registro_M230(Optional CNPJ As String = "", Optional VL_VEND As String = "", Optional VL_NAO_RECEB As String = "", Optional VL_CONT_DIF As String = "", Optional VL_CRED_DIF As String = "", Optional COD_CRED As String = "") As Boolean

#End Region

#Region "Registro M300: Contribuição para o PIS/PASEP Diferida em Períodos Anteriores"

    ''' <summary>
    ''' Seven parameters with the same names and order as Registro_M700.
    ''' </summary>
    Function Registro_M300(Optional COD_CONT As String = "", Optional VL_CONT_APUR_DIFER As String = "", Optional NAT_CRED_DESC As String = "", Optional VL_CRED_DESC_DIFER As String = "", Optional VL_CONT_DIFER_ANT As String = "", Optional PER_APUR As String = "", Optional DT_RECEB As String = "") As Boolean

#End Region

#Region "Registro M350: PIS/PASEP - Folha de Salários"

    ''' <summary>
    ''' Five parameters: total, exclusions, base, rate and contribution.
    ''' </summary>
    Function Registro_M350(Optional VL_TOT_FOL As String = "", Optional VL_EXC_BC As String = "", Optional VL_TOT_BC As String = "", Optional AliquotaPIS_FOL As String = "", Optional VL_TOT_CONT_FOL As String = "") As Boolean

#End Region

#Region "Registro M400: Receitas Isentas, Apuração do PIS/PASEP Pelo Regime Não Cumulativo"

    ''' <summary>
    ''' Four parameters. Registro_M800 has the same shape, with CstCOFINS first.
    ''' </summary>
    Function Registro_M400(Optional CstPIS As String = "", Optional VL_TOT_REC As String = "", Optional COD_CTA As String = "", Optional DESC_COMPL As String = "") As Boolean

#End Region

#Region "Registro M410: Detalhamento das Receitas Isentas, Não Alcançadas Pela Incidência da Contribuição ou de Vendas com Alíquota Zero"

    ''' <summary>
    ''' Same four names in the same order as Registro_M810.
    ''' </summary>
    Function Registro_M410(Optional NAT_REC As String = "", Optional VL_REC As String = "", Optional COD_CTA As String = "", Optional DESC_COMPL As String = "") As Boolean

#End Region

#Region "Registro M500: Crédito de Cofins Relativo ao Período"

    ''' <summary>
    ''' Takes 15 parameters, one more than Registro_M100. The two share their first four positions,
    ''' but later positions don't line up, so a positional call can't be moved between them.
    ''' </summary>
    Function Registro_M500(Optional COD_CRED As String = "", Optional IND_CRED_ORI As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional DESC_COMPL As String = "", Optional QUANT_BC_COFINS As String = "", Optional AliquotaCOFINS_QUANT As String = "", Optional VL_CRED As String = "", Optional VL_AJUS_ACRES As String = "", Optional VL_AJUS_REDUC As String = "", Optional VL_CRED_DIFER As String = "", Optional VL_CRED_DISP As String = "", Optional IND_DESC_CRED As String = "", Optional VL_CRED_DESC As String = "", Optional SLD_CRED As String = "") As Boolean

#End Region

#Region "Registro M505: Detalhamento da Base de Cálculo do Crédito de Cofins Relativo ao Período"

    ''' <summary>
    ''' Nine parameters in the same positions as Registro_M105.
    ''' </summary>
    Function Registro_M505(Optional NAT_BC_CRED As String = "", Optional CstCOFINS As String = "", Optional VL_BC_COFINS_TOT As String = "", Optional VL_BC_COFINS_CUM As String = "", Optional VL_BC_COFINS_NC As String = "", Optional VL_BC_COFINS As String = "", Optional QUANT_BC_COFINS_TOT As String = "", Optional QUANT_BC_COFINS As String = "", Optional DESC_CRED As String = "") As Boolean

#End Region

#Region "Registro M510: Ajustes o Crédito de Cofins Relativo ao Período"

    Function Registro_M510(Optional IND_AJ As String = "", Optional VL_AJ As String = "", Optional COD_AJ As String = "", Optional NUM_DOC As String = "", Optional DESCR_AJ As String = "", Optional DT_REF As String = "") As Boolean

#End Region

#Region "Registro M600: Consolidação da Contribuição para o COFINS do Período"

    ''' <summary>
    ''' Twelve parameters that line up positionally with Registro_M200.
    ''' </summary>
    Function Registro_M600(Optional VL_TOT_CONT_NC_PER As String = "", Optional VL_TOT_CRED_DESC As String = "", Optional VL_TOT_CERD_DESC_ANT As String = "", Optional VL_TOT_CONT_NC_DEV As String = "", Optional VL_RET_NC As String = "", Optional VL_OUT_DED_NC As String = "", Optional VL_CONT_NC_REC As String = "", Optional VL_TOT_CONT_CUM_PER As String = "", Optional VL_RET_CUM As String = "", Optional VL_OUT_DED_CUM As String = "", Optional VL_CONT_CUM_REC As String = "", Optional VL_TOT_CONT_REC As String = "") As Boolean

#End Region

#Region "Registro M610: Detalhamento da Contribuição para a Cofins do Período"

    ''' <summary>
    ''' Twelve parameters, the Cofins counterpart of Registro_M210.
    ''' </summary>
    Function Registro_M610(Optional COD_CONT As String = "", Optional VL_REC_BRT As String = "", Optional VL_BC_CONT As String = "", Optional AliquotaCOFINS As String = "", Optional QUANT_BC_COFINS As String = "", Optional AliquotaCOFINS_QUANT As String = "", Optional VL_CONT_APUR As String = "", Optional VL_AJUS_ACRES As String = "", Optional VL_AJUS_REDUC As String = "", Optional VL_CONT_DIFER As String = "", Optional VL_CONT_DIFER_ANT As String = "", Optional VL_CONT_PER As String = "") As Boolean

#End Region

#Region "Registro M611"

    Function Registro_M611(Optional IND_TIP_COOP As String = "", Optional VL_BC_CONT_ANT_EXC_COOP As String = "", Optional VL_EXC_COOP_GER As String = "", Optional VL_EXC_ESP_COOP As String = "", Optional VL_BC_CONT As String = "") As Boolean

#End Region

#Region "Registro M620: Ajustes da Contribuição para a Cofins do Período"

    Function Registro_M620(Optional IND_AJ As String = "", Optional VL_AJ As String = "", Optional COD_AJ As String = "", Optional NUM_DOC As String = "", Optional DESCR_AJ As String = "", Optional DT_REF As String = "") As Boolean

#End Region

#Region "Registro M630 - Contribuição para o COFINS Diferida em Períodos Anteriores"

    ''' <summary>
    ''' Six parameters in the same positions as Registro_M230.
    ''' </summary>
    Function Registro_M630(Optional CNPJ As String = "", Optional VL_VENDA As String = "", Optional VL_NAO_RECEB As String = "", Optional VL_CONT_DIF As String = "", Optional VL_CRED_DIF As String = "", Optional COD_CRED As String = "") As Boolean

#End Region

#Region "Registro M700 - Contribuição para o COFINS Diferida em Períodos Anteriores"

    Function Registro_M700(Optional COD_CONT As String = "", Optional VL_CONT_APUR_DIFER As String = "", Optional NAT_CRED_DESC As String = "", Optional VL_CRED_DESC_DIFER As String = "", Optional VL_CONT_DIFER_ANT As String = "", Optional PER_APUR As String = "", Optional DT_RECEB As String = "") As Boolean

#End Region

#Region "Registro M800 - Receitas Isentas, Apuração da Cofins Pelo Regime Não Cumulativo"

    ''' <summary>
    ''' Same four-parameter shape as Registro_M400, with CstCOFINS in place of CstPIS.
    ''' </summary>
    Function Registro_M800(Optional CstCOFINS As String = "", Optional VL_TOT_REC As String = "", Optional COD_CTA As String = "", Optional DESC_COMPL As String = "") As Boolean

#End Region

#Region "Registro M810 - Detalhamento das Receitas Isentas, Não Alcançadas Pela Incidência da Contribuição ou de Vendas com Alíquota Zero"

    Function Registro_M810(Optional NAT_REC As String = "", Optional VL_REC As String = "", Optional COD_CTA As String = "", Optional DESC_COMPL As String = "") As Boolean

#End Region

#Region "Registro M990: Encerramento do Bloco M"

    ''' <summary>
    ''' Parameterless closing function for block M. It receives nothing from the caller, like the
    ''' other closing functions.
    ''' </summary>
    Function Registro_M990() As Boolean

#End Region

#End Region

#End Region

End Interface
