''' <summary>
''' Declares what a writer of SPED digital bookkeeping files must provide. It has a read-write
''' Integer Conta property per record code, the Texto and Arquivo strings, a Boolean Registro_
''' function per record whose parameters carry that record's fields as text, and TextoECF and
''' UnirSPED. Records of the ICMS/IPI blocks E, G and H appear beside those of the PIS/COFINS blocks
''' F and M. The interface holds no logic, so how the counters relate to the records written, what a
''' False means and which calls must come first are set by the implementing class. The defaults show
''' the expected text, such as "0,00" with a comma decimal separator.
''' </summary>
Public Interface SPED_FI
    ''' <summary>
    ''' Texto and Arquivo are plain read-write strings; nothing in the interface ties them to any
    ''' Registro_ call, so their use rests on the implementation.
    ''' </summary>
    Property Texto() As String
    Property Arquivo() As String
    ''' <summary>
    ''' Each Conta property is a read-write Integer named after one record code, listed block by
    ''' block in the order 0, C, D, E, G, H, 1, F, M, 9. The pairing with a Registro_ function of
    ''' the same code is by name only, and each of the 184 Registro_ functions has such a property.
    ''' </summary>
    Property Conta0000() As Integer
    ''' <summary>
    ''' Conta0001, ContaE001 and Conta9990 are the three counters with no Registro_ function of
    ''' their own code, so any value they hold cannot come from a per-record call of that code.
    ''' </summary>
    Property Conta0001() As Integer
    Property Conta0005() As Integer
    Property Conta0015() As Integer
    Property Conta0100() As Integer
    Property Conta0150() As Integer
    Property Conta0175() As Integer
    Property Conta0190() As Integer
    Property Conta0200() As Integer
    Property Conta0205() As Integer
    Property Conta0206() As Integer
    Property Conta0220() As Integer
    Property Conta0300() As Integer
    Property Conta0305() As Integer
    Property Conta0400() As Integer
    Property Conta0450() As Integer
    Property Conta0460() As Integer
    Property Conta0500() As Integer
    Property Conta0600() As Integer
    ''' <summary>
    ''' Codes ending in 990 close their block. In the layout, their one field is the number of lines
    ''' in that block, counting its opening and closing records: a block 0 of 0000, 0001, 0005, two
    ''' 0150 and 0990 counts 6.
    ''' </summary>
    Property Conta0990() As Integer
    ''' <summary>
    ''' Codes ending in 001 open their block. Their one field tells whether the block carries data,
    ''' which is why each Registro_ for such a code takes only a Movimento string.
    ''' </summary>
    Property ContaC001() As Integer
    ''' <summary>
    ''' C100 heads a document, and the C1xx codes after it down to C197 are its descendants. In a
    ''' written file they follow their own C100 before the next one begins.
    ''' </summary>
    Property ContaC100() As Integer
    Property ContaC105() As Integer
    Property ContaC110() As Integer
    Property ContaC111() As Integer
    Property ContaC112() As Integer
    Property ContaC113() As Integer
    Property ContaC114() As Integer
    Property ContaC115() As Integer
    Property ContaC116() As Integer
    Property ContaC120() As Integer
    Property ContaC130() As Integer
    Property ContaC140() As Integer
    Property ContaC141() As Integer
    Property ContaC160() As Integer
    Property ContaC165() As Integer
    Property ContaC170() As Integer
    Property ContaC171() As Integer
    Property ContaC172() As Integer
    Property ContaC173() As Integer
    Property ContaC174() As Integer
    Property ContaC175() As Integer
    Property ContaC176() As Integer
    Property ContaC177() As Integer
    Property ContaC178() As Integer
    Property ContaC179() As Integer
    Property ContaC190() As Integer
    Property ContaC195() As Integer
    Property ContaC197() As Integer
    ''' <summary>
    ''' C300 heads C310 and C320, with C321 under C320; C350 heads C370 and C390.
    ''' </summary>
    Property ContaC300() As Integer
    Property ContaC310() As Integer
    Property ContaC320() As Integer
    Property ContaC321() As Integer
    Property ContaC350() As Integer
    Property ContaC370() As Integer
    Property ContaC390() As Integer
    ''' <summary>
    ''' C400 identifies a fiscal printer, and C405 is one day's reduction under it. C410, C420, C460
    ''' and C490 hang under C405, C425 under C420 and C470 under C460, while C495 stands at the same
    ''' level as C400.
    ''' </summary>
    Property ContaC400() As Integer
    Property ContaC405() As Integer
    Property ContaC410() As Integer
    Property ContaC420() As Integer
    Property ContaC425() As Integer
    Property ContaC460() As Integer
    Property ContaC470() As Integer
    Property ContaC490() As Integer
    Property ContaC495() As Integer
    ''' <summary>
    ''' C500 heads C510 and C590, and C600 further down heads C601, C610 and C690.
    ''' </summary>
    Property ContaC500() As Integer
    Property ContaC510() As Integer
    Property ContaC590() As Integer
    Property ContaC600() As Integer
    Property ContaC601() As Integer
    Property ContaC610() As Integer
    Property ContaC690() As Integer
    ''' <summary>
    ''' C700 heads C790, which in turn heads C791; C800 heads C850, and C860 heads C890.
    ''' </summary>
    Property ContaC700() As Integer
    Property ContaC790() As Integer
    Property ContaC791() As Integer
    Property ContaC800() As Integer
    Property ContaC850() As Integer
    Property ContaC860() As Integer
    Property ContaC890() As Integer
    Property ContaC990() As Integer
    ''' <summary>
    ''' Block D holds service documents. In the PIS/COFINS layout its records sit under a D010 per
    ''' establishment, whose counter follows.
    ''' </summary>
    Property ContaD001() As Integer
    Property ContaD010() As Integer
    Property ContaD100() As Integer
    Property ContaD101() As Integer
    Property ContaD105() As Integer
    Property ContaD111() As Integer
    Property ContaD200() As Integer
    Property ContaD201() As Integer
    Property ContaD205() As Integer
    Property ContaD209() As Integer
    Property ContaD300() As Integer
    Property ContaD309() As Integer
    Property ContaD350() As Integer
    Property ContaD359() As Integer
    Property ContaD500() As Integer
    Property ContaD501() As Integer
    Property ContaD505() As Integer
    Property ContaD509() As Integer
    Property ContaD600() As Integer
    Property ContaD601() As Integer
    Property ContaD605() As Integer
    Property ContaD609() As Integer
    Property ContaD990() As Integer
    ''' <summary>
    ''' Block E as declared here has E100 for the period, E110 for its ICMS totals beneath it, and
    ''' E990 to close, besides this opening code.
    ''' </summary>
    Property ContaE001() As Integer
    Property ContaE100() As Integer
    Property ContaE110() As Integer
    Property ContaE990() As Integer
    ''' <summary>
    ''' Blocks G and H get only opening and closing counters, matching the four Registro_ functions
    ''' declared for them.
    ''' </summary>
    Property ContaG001() As Integer
    Property ContaG990() As Integer
    Property ContaH001() As Integer
    Property ContaH990() As Integer
    ''' <summary>
    ''' Block 1 mixes records of both layouts: 1010 takes the ICMS/IPI flag set, while 1100 to 1900
    ''' carry PIS and COFINS credit, contribution and retention data.
    ''' </summary>
    Property Conta1001() As Integer
    Property Conta1010() As Integer
    Property Conta1020() As Integer
    Property Conta1100() As Integer
    Property Conta1101() As Integer
    Property Conta1102() As Integer
    Property Conta1200() As Integer
    Property Conta1210() As Integer
    Property Conta1220() As Integer
    Property Conta1300() As Integer
    Property Conta1500() As Integer
    Property Conta1501() As Integer
    Property Conta1502() As Integer
    Property Conta1600() As Integer
    Property Conta1610() As Integer
    Property Conta1620() As Integer
    Property Conta1700() As Integer
    Property Conta1800() As Integer
    Property Conta1809() As Integer
    Property Conta1900() As Integer
    Property Conta1990() As Integer
    ''' <summary>
    ''' Block F belongs to the PIS/COFINS layout, and its records sit under an F010 naming the
    ''' establishment.
    ''' </summary>
    Property ContaF001() As Integer
    Property ContaF010() As Integer
    Property ContaF100() As Integer
    Property ContaF111() As Integer
    Property ContaF120() As Integer
    Property ContaF129() As Integer
    Property ContaF130() As Integer
    Property ContaF139() As Integer
    Property ContaF150() As Integer
    Property ContaF200() As Integer
    Property ContaF205() As Integer
    Property ContaF210() As Integer
    Property ContaF211() As Integer
    Property ContaF500() As Integer
    Property ContaF509() As Integer
    Property ContaF510() As Integer
    Property ContaF519() As Integer
    Property ContaF525() As Integer
    Property ContaF550() As Integer
    Property ContaF559() As Integer
    Property ContaF560() As Integer
    Property ContaF569() As Integer
    Property ContaF600() As Integer
    Property ContaF700() As Integer
    Property ContaF800() As Integer
    Property ContaF990() As Integer
    ''' <summary>
    ''' Block M pairs PIS and COFINS records. Each PIS code from M100 to M410 except M350 has a
    ''' COFINS twin 400 higher, so M210 pairs with M610, and both sets are declared below.
    ''' </summary>
    Property ContaM001() As Integer
    Property ContaM100() As Integer
    Property ContaM105() As Integer
    Property ContaM110() As Integer
    Property ContaM200() As Integer
    Property ContaM210() As Integer
    Property ContaM211() As Integer
    Property ContaM220() As Integer
    Property ContaM230() As Integer
    Property ContaM300() As Integer
    Property ContaM350() As Integer
    Property ContaM400() As Integer
    Property ContaM410() As Integer
    Property ContaM500() As Integer
    Property ContaM505() As Integer
    Property ContaM510() As Integer
    Property ContaM600() As Integer
    Property ContaM610() As Integer
    Property ContaM611() As Integer
    Property ContaM620() As Integer
    Property ContaM630() As Integer
    Property ContaM700() As Integer
    Property ContaM800() As Integer
    Property ContaM810() As Integer
    Property ContaM990() As Integer
    ''' <summary>
    ''' Block 9 closes the file; it comes last in a written file even though its functions are
    ''' declared among the others below.
    ''' </summary>
    Property Conta9001() As Integer
    ''' <summary>
    ''' In the layout there is one 9900 line per record code used in the file, each naming the code
    ''' and how many lines of it were written, with 9900 itself, 9990 and 9999 included.
    ''' </summary>
    Property Conta9900() As Integer
    Property Conta9990() As Integer
    ''' <summary>
    ''' 9999 is the file's last line, and its field is the total line count of the whole file,
    ''' itself included.
    ''' </summary>
    Property Conta9999() As Integer
    ''' <summary>
    ''' Every parameter of every Registro_ function is an Optional String, so a call that leaves a
    ''' field out still compiles and sends the default, usually an empty string. VB fills omitted
    ''' arguments from the declaration the call binds to, so callers holding a SPED_FI reference get
    ''' the defaults written here. Finalidade and the trailing Movimento default to "0" rather than
    ''' empty. In a written file 0000 is the first line, and the date fields expect eight digits in
    ''' day, month, year order.
    ''' </summary>
    Function Registro_0000(Optional ByVal Versao As String = "", Optional ByVal Finalidade As String = "0", Optional ByVal DtInicio As String = "", Optional ByVal DtFinal As String = "", Optional ByVal Nome As String = "", Optional ByVal Cnpj As String = "", Optional ByVal Cpf As String = "", Optional ByVal Uf As String = "", Optional ByVal Inscricao As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Municipal As String = "", Optional ByVal Suframa As String = "", Optional ByVal Perfil As String = "", Optional ByVal Atividade As String = "", Optional ByVal Movimento As String = "0") As Boolean
    ''' <summary>
    ''' All nine fields default to empty, so an entity without fax or email can simply leave those
    ''' arguments out.
    ''' </summary>
    Function Registro_0005(Optional ByVal Fantasia As String = "", Optional ByVal Cep As String = "", Optional ByVal Endereco As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", Optional ByVal Fone As String = "", Optional ByVal Fax As String = "", Optional ByVal Email As String = "") As Boolean
    ''' <summary>
    ''' Takes one Uf and Inscricao pair per call, so several states mean several calls.
    ''' </summary>
    Function Registro_0015(Optional ByVal Uf As String = "", Optional ByVal Inscricao As String = "") As Boolean
    ''' <summary>
    ''' Thirteen positional fields ending with CodMunicipio; since every one is an optional string,
    ''' a positional call that skips one shifts each later value into the wrong field without any
    ''' compile error, and named arguments avoid that.
    ''' </summary>
    Function Registro_0100(Optional ByVal Nome As String = "", Optional ByVal CPF As String = "", Optional ByVal CRC As String = "", Optional ByVal CNPJ As String = "", Optional ByVal CEP As String = "", Optional ByVal Endereco As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "", Optional ByVal Fone As String = "", Optional ByVal Fax As String = "", Optional ByVal Email As String = "", Optional ByVal CodMunicipio As String = "") As Boolean
    ''' <summary>
    ''' Codigo is the participant key that later records quote as Participante or COD_PART, so those
    ''' values must match a Codigo written here.
    ''' </summary>
    Function Registro_0150(Optional ByVal Codigo As String = "", Optional ByVal Nome As String = "", Optional ByVal CodPais As String = "", Optional ByVal CNPJ As String = "", Optional ByVal CPF As String = "", Optional ByVal IE As String = "", Optional ByVal CodMunicipio As String = "", Optional ByVal Suframa As String = "", Optional ByVal Endereco As String = "", Optional ByVal Numero As String = "", Optional ByVal Complemento As String = "", Optional ByVal Bairro As String = "") As Boolean
    ''' <summary>
    ''' Sits under the 0150 of the participant whose data changed; each call carries one Campo and
    ''' its Conteudo.
    ''' </summary>
    Function Registro_0175(Optional ByVal DtAlteracao As String = "", Optional ByVal Campo As String = "", Optional ByVal Conteudo As String = "") As Boolean
    ''' <summary>
    ''' Unidade is the code later quoted by 0200, 0220 and the item records' Unidade fields, so each
    ''' unit used there needs a 0190.
    ''' </summary>
    Function Registro_0190(Optional ByVal Unidade As String = "", Optional ByVal Descricao As String = "") As Boolean
    ''' <summary>
    ''' Codigo is the item key that CodProduto and COD_ITEM refer to in later records. TpItem
    ''' defaults to the two-character "00" rather than empty, so an omitted type still sends a
    ''' value.
    ''' </summary>
    Function Registro_0200(Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "", Optional ByVal CodBarra As String = "", Optional ByVal CodAnterior As String = "", Optional ByVal Unidade As String = "", Optional ByVal TpItem As String = "00", Optional ByVal NCM As String = "", Optional ByVal ExTipi As String = "", Optional ByVal CodGenero As String = "", Optional ByVal CodServico As String = "", Optional ByVal AliquotaICMS As String = "") As Boolean
    ''' <summary>
    ''' 0205, 0206 and 0220 sit under the 0200 of the item they describe.
    ''' </summary>
    Function Registro_0205(Optional ByVal Descricao As String = "", Optional ByVal DtInicio As String = "", Optional ByVal DtFinal As String = "", Optional ByVal CodAnterior As String = "") As Boolean
    Function Registro_0206(Optional ByVal CodCombustivel As String = "") As Boolean
    ''' <summary>
    ''' Fator is text like the money fields, so a conversion factor of 12 with decimals is passed
    ''' already formatted with a comma, as in "12,000".
    ''' </summary>
    Function Registro_0220(Optional ByVal Unidade As String = "", Optional ByVal Fator As String = "") As Boolean
    ''' <summary>
    ''' 0300 heads 0305, which carries the cost-centre and life fields of the same asset.
    ''' </summary>
    Function Registro_0300(Optional ByVal CodAtivo As String = "", Optional ByVal Identificacao As String = "", Optional ByVal Descricao As String = "", Optional ByVal CodCadastro As String = "", Optional ByVal CodConta As String = "", Optional ByVal NumParcela As String = "") As Boolean
    Function Registro_0305(Optional ByVal CodCusto As String = "", Optional ByVal Descricao As String = "", Optional ByVal Vida As String = "") As Boolean
    ''' <summary>
    ''' CodNatureza here is the key that Registro_C170's CodNatureza quotes.
    ''' </summary>
    Function Registro_0400(Optional ByVal CodNatureza As String = "", Optional ByVal Natureza As String = "") As Boolean
    ''' <summary>
    ''' CodInformacao is the key quoted by Registro_C110's Codigo and by the COD_INF of D100 and
    ''' D500.
    ''' </summary>
    Function Registro_0450(Optional ByVal CodInformacao As String = "", Optional ByVal Informacao As String = "") As Boolean
    ''' <summary>
    ''' CodObservacao is the key quoted by Registro_C195's Codigo.
    ''' </summary>
    Function Registro_0460(Optional ByVal CodObservacao As String = "", Optional ByVal Observacao As String = "") As Boolean
    ''' <summary>
    ''' CodConta is the account key quoted as CodConta or COD_CTA by the item and contribution
    ''' records.
    ''' </summary>
    Function Registro_0500(Optional ByVal DtInclusao As String = "", Optional ByVal CodNatureza As String = "", Optional ByVal Indicador As String = "", Optional ByVal Nivel As String = "", Optional ByVal CodConta As String = "", Optional ByVal Conta As String = "") As Boolean
    ''' <summary>
    ''' CodCusto is the key quoted as COD_CCUS by the F-block and 1101/1501 records.
    ''' </summary>
    Function Registro_0600(Optional ByVal DtInclusao As String = "", Optional ByVal CodCusto As String = "", Optional ByVal NomeCusto As String = "") As Boolean
    ''' <summary>
    ''' Takes no arguments, so the block line count it writes can only come from state the
    ''' implementing object holds; the same is true of every other closing function and of 9900 and
    ''' 9999.
    ''' </summary>
    Function Registro_0990() As Boolean
    ''' <summary>
    ''' Movimento defaults to "0", so an opening record always carries a value even when the caller
    ''' passes nothing.
    ''' </summary>
    Function Registro_C001(Optional ByVal Movimento As String = "0") As Boolean
    ''' <summary>
    ''' 28 fields in the layout's order after the record code. Every money field defaults to "0,00",
    ''' so an amount of 1234.5 must be passed as "1234,50" to match. NFeChave takes the 44-digit
    ''' electronic note key, and Pagamento and TpFrete default to "0" rather than empty.
    ''' Participante must match a 0150 Codigo.
    ''' </summary>
    Function Registro_C100(Optional ByVal Operacao As String = "", Optional ByVal Indicador As String = "", Optional ByVal Participante As String = "", Optional ByVal Modelo As String = "", Optional ByVal Situacao As String = "", Optional ByVal Serie As String = "", Optional ByVal Nota As String = "", Optional ByVal NFeChave As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal DtSaida As String = "", Optional ByVal Total As String = "0,00", Optional ByVal Pagamento As String = "0", Optional ByVal TotalDesconto As String = "0,00", Optional ByVal TotalAbatimento As String = "0,00", Optional ByVal TotalMercadoria As String = "0,00", Optional ByVal TpFrete As String = "0", Optional ByVal TotalFrete As String = "0,00", Optional ByVal TotalSeguro As String = "0,00", Optional ByVal TotalDespesa As String = "0,00", Optional ByVal BaseICMS As String = "0,00", Optional ByVal ValorICMS As String = "0,00", Optional ByVal BaseST As String = "0,00", Optional ByVal ValorST As String = "0,00", Optional ByVal ValorIPI As String = "0,00", Optional ByVal TotalPIS As String = "0,00", Optional ByVal TotalCOFINS As String = "0,00", Optional ByVal TotalPISst As String = "0,00", Optional ByVal TotalCOFINSst As String = "0,00") As Boolean
    Function Registro_C105(Optional ByVal Operacao As String = "0", Optional ByVal Uf As String = "") As Boolean
    ''' <summary>
    ''' C110 heads C111 to C116; Codigo must match a 0450 CodInformacao.
    ''' </summary>
    Function Registro_C110(Optional ByVal Codigo As String = "", Optional ByVal Informacao As String = "") As Boolean
    Function Registro_C111(Optional ByVal Processo As String = "", Optional ByVal Origem As String = "") As Boolean
    Function Registro_C112(Optional ByVal Modelo As String = "", Optional ByVal Uf As String = "", Optional ByVal Documento As String = "", Optional ByVal Autenticacao As String = "", Optional ByVal Total As String = "", Optional ByVal DtVencimento As String = "", Optional ByVal DtPagamento As String = "") As Boolean
    Function Registro_C113(Optional ByVal Operacao As String = "", Optional ByVal Emitente As String = "", Optional ByVal Participante As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Documento As String = "", Optional ByVal DtEmissao As String = "") As Boolean
    Function Registro_C114(Optional ByVal Modelo As String = "", Optional ByVal SerieECF As String = "", Optional ByVal CaixaECF As String = "", Optional ByVal NumCOO As String = "", Optional ByVal DtEmissao As String = "") As Boolean
    Function Registro_C115(Optional ByVal Transporte As String = "0", Optional ByVal Cnpj As String = "", Optional ByVal Inscricao As String = "", Optional ByVal Cpf As String = "", Optional ByVal Municipio As String = "", Optional ByVal CNPJEntrega As String = "", Optional ByVal IEEntrega As String = "", Optional ByVal CPFEntrega As String = "", Optional ByVal MunicipioEntrega As String = "") As Boolean
    Function Registro_C116(Optional ByVal Modelo As String = "", Optional ByVal SerieSAT As String = "", Optional ByVal ChaveSAT As String = "", Optional ByVal CooSAT As String = "", Optional ByVal DtEmissao As String = "") As Boolean
    ''' <summary>
    ''' Documento defaults to "0" while its siblings default to empty, so omitting it still sends a
    ''' code.
    ''' </summary>
    Function Registro_C120(Optional ByVal Documento As String = "0", Optional ByVal NumDocumento As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal NumACDRAW As String = "") As Boolean
    ''' <summary>
    ''' Valor defaults to empty while every other field defaults to "0,00", so an omitted Valor goes
    ''' out blank rather than as zero.
    ''' </summary>
    Function Registro_C130(Optional ByVal Valor As String = "", Optional ByVal BaseISSQN As String = "0,00", Optional ByVal ValorISSQN As String = "0,00", Optional ByVal BaseIRRF As String = "0,00", Optional ByVal ValorIRRF As String = "0,00", Optional ByVal BasePrevidencia As String = "0,00", Optional ByVal ValorPrevidencia As String = "0,00") As Boolean
    ''' <summary>
    ''' C140 heads C141, one per installment. Emitente defaults to "0" and Total to "0,00".
    ''' </summary>
    Function Registro_C140(Optional ByVal Emitente As String = "0", Optional ByVal Titulo As String = "", Optional ByVal Descricao As String = "", Optional ByVal Numero As String = "", Optional ByVal QdeParcela As String = "", Optional ByVal Total As String = "0,00") As Boolean
    ''' <summary>
    ''' Parcela defaults to "1", so every installment after the first must pass its own number, or
    ''' each one is sent as "1".
    ''' </summary>
    Function Registro_C141(Optional ByVal Parcela As String = "1", Optional ByVal Vencimento As String = "", Optional ByVal Valor As String = "0,00") As Boolean
    ''' <summary>
    ''' C160 and C165 both sit under C100; C165 takes twelve fields against C160's six.
    ''' </summary>
    Function Registro_C160(Optional ByVal Participante As String = "", Optional ByVal Placa As String = "", Optional ByVal Volume As String = "", Optional ByVal PesoBruto As String = "", Optional ByVal PesoLiquido As String = "", Optional ByVal Uf As String = "") As Boolean
    Function Registro_C165(Optional ByVal Participante As String = "", Optional ByVal Placa As String = "", Optional ByVal AutorizaSEFAZ As String = "", Optional ByVal NumPasse As String = "", Optional ByVal Hora As String = "", Optional ByVal Temperatura As String = "", Optional ByVal Volume As String = "", Optional ByVal PesoBruto As String = "", Optional ByVal PesoLiquido As String = "", Optional ByVal Motorista As String = "", Optional ByVal Cpf As String = "", Optional ByVal Uf As String = "") As Boolean
    ''' <summary>
    ''' 36 fields, one document line under its C100. Item numbers the line, CodProduto must match a
    ''' 0200 Codigo, and Unidade a 0190. The ICMS and IPI amounts default to "0,00", as do BasePIS
    ''' and AliquotaPIS, but QdePIS, RealPIS, ValorPIS and every COFINS field default to empty, so
    ''' an omitted PIS value and an omitted COFINS value go out differently. Movimento and
    ''' ApuracaoIPI default to "0".
    ''' </summary>
    Function Registro_C170(Optional ByVal Item As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Descricao As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal Movimento As String = "0", Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal CodNatureza As String = "", Optional ByVal BaseICMS As String = "0,00", Optional ByVal AliquotaICMS As String = "0,00", Optional ByVal ValorICMS As String = "0,00", Optional ByVal BaseST As String = "0,00", Optional ByVal AliquotaST As String = "0,00", Optional ByVal ValorST As String = "0,00", Optional ByVal ApuracaoIPI As String = "0", Optional ByVal CstIPI As String = "", Optional ByVal Enquadramento As String = "", Optional ByVal BaseIPI As String = "0,00", Optional ByVal AliquotaIPI As String = "0,00", Optional ByVal ValorIPI As String = "0,00", Optional ByVal CstPIS As String = "", Optional ByVal BasePIS As String = "0,00", Optional ByVal AliquotaPIS As String = "0,00", Optional ByVal QdePIS As String = "", Optional ByVal RealPIS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal BaseCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal QdeCOFINS As String = "", Optional ByVal RealCOFINS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CodConta As String = "") As Boolean
    ''' <summary>
    ''' C171 to C179 sit under the C170 line they detail, and each defaults all its fields to empty.
    ''' </summary>
    Function Registro_C171(Optional ByVal Tanque As String = "", Optional ByVal Qde As String = "") As Boolean
    Function Registro_C172(Optional ByVal BaseISSQN As String = "", Optional ByVal AliquotaISSQN As String = "", Optional ByVal ValorISSQN As String = "") As Boolean
    Function Registro_C173(Optional ByVal Lote As String = "", Optional ByVal Qde As String = "", Optional ByVal Fabricacao As String = "", Optional ByVal Validade As String = "", Optional ByVal Indicador As String = "", Optional ByVal Tipo As String = "", Optional ByVal Valor As String = "") As Boolean
    Function Registro_C174(Optional ByVal Indicador As String = "", Optional ByVal Serie As String = "", Optional ByVal Descricao As String = "") As Boolean
    Function Registro_C175(Optional ByVal Indicador As String = "", Optional ByVal Cnpj As String = "", Optional ByVal Uf As String = "", Optional ByVal Chassi As String = "") As Boolean
    Function Registro_C176(Optional ByVal Modelo As String = "", Optional ByVal Documento As String = "", Optional ByVal Serie As String = "", Optional ByVal Entrada As String = "", Optional ByVal Participante As String = "", Optional ByVal Qde As String = "", Optional ByVal Valor As String = "", Optional ByVal BaseST As String = "") As Boolean
    Function Registro_C177(Optional ByVal Selo As String = "", Optional ByVal Qde As String = "") As Boolean
    Function Registro_C178(Optional ByVal Enquadramento As String = "", Optional ByVal Valor As String = "", Optional ByVal Qde As String = "") As Boolean
    Function Registro_C179(Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal ComplementarST As String = "", Optional ByVal BaseRetencao As String = "", Optional ByVal ValorRetencao As String = "") As Boolean
    ''' <summary>
    ''' In the layout there is one C190 per combination of CstICMS, CFOP and AliquotaICMS within a
    ''' document, so two lines sharing all three sum into one C190. Unlike C100, every field here
    ''' defaults to empty, not "0,00".
    ''' </summary>
    Function Registro_C190(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal ValorIPI As String = "", Optional ByVal Observacao As String = "") As Boolean
    ''' <summary>
    ''' Codigo must match a 0460 CodObservacao, and C197 adjustments sit under the C195 they belong
    ''' to.
    ''' </summary>
    Function Registro_C195(Optional ByVal Codigo As String = "", Optional ByVal Observacao As String = "") As Boolean
    Function Registro_C197(Optional ByVal Ajuste As String = "", Optional ByVal Descricao As String = "", Optional ByVal CodProduto As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal Outros As String = "") As Boolean
    ''' <summary>
    ''' DocInicio and DocFim bound the range of numbers the summary covers; every field defaults to
    ''' empty.
    ''' </summary>
    Function Registro_C300(Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal DocInicio As String = "", Optional ByVal DocFim As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Valor As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CodConta As String = "") As Boolean
    Function Registro_C310(Optional ByVal Documento As String = "") As Boolean
    Function Registro_C320(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal Observacao As String = "") As Boolean
    Function Registro_C321(Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean
    Function Registro_C350(Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Numero As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal CnpjCpf As String = "", Optional ByVal TotalMercadoria As String = "", Optional ByVal TotalDocumento As String = "", Optional ByVal TotalDesconto As String = "", Optional ByVal TotalPIS As String = "", Optional ByVal TotalCOFINS As String = "", Optional ByVal CodConta As String = "") As Boolean
    Function Registro_C370(Optional ByVal Item As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "") As Boolean
    Function Registro_C390(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal Observacao As String = "") As Boolean
    ''' <summary>
    ''' One C400 per printer. The C405 days under it repeat for each reduction, so the C405 to C490
    ''' calls for one day belong between this call and the next C400.
    ''' </summary>
    Function Registro_C400(Optional ByVal Codigo As String = "", Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal Caixa As String = "") As Boolean
    ''' <summary>
    ''' CRO, CRZ, GdeTotal and VendaBruta share their names with the parameters of
    ''' ECF_NumeroIntervencoes, ECF_NumeroReducoes, ECF_GrandeTotal and ECF_VendaBruta in MdlSweda,
    ''' though nothing here connects the two.
    ''' </summary>
    Function Registro_C405(Optional ByVal DtMovimento As String = "", Optional ByVal CRO As String = "", Optional ByVal CRZ As String = "", Optional ByVal CooFim As String = "", Optional ByVal GdeTotal As String = "", Optional ByVal VendaBruta As String = "") As Boolean
    Function Registro_C410(Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean
    ''' <summary>
    ''' Totalizador names the printer total a C420 reports, and C425 item lines hang beneath it.
    ''' </summary>
    Function Registro_C420(Optional ByVal Totalizador As String = "", Optional ByVal Acumulado As String = "", Optional ByVal Numero As String = "", Optional ByVal Descricao As String = "") As Boolean
    Function Registro_C425(Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean
    ''' <summary>
    ''' C460 heads the C470 items of one printer document; Coo identifies it within the day's C405.
    ''' </summary>
    Function Registro_C460(Optional ByVal Modelo As String = "", Optional ByVal Situacao As String = "", Optional ByVal Coo As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Valor As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CnpjCpf As String = "", Optional ByVal Nome As String = "") As Boolean
    Function Registro_C470(Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal QdeCancelamento As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean
    Function Registro_C490(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal Observacao As String = "") As Boolean
    ''' <summary>
    ''' 14 fields, all empty by default, including both the quantity and the cancelled quantity.
    ''' </summary>
    Function Registro_C495(Optional ByVal AliquotaICMS As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal QdeCancelada As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal Cancelamento As String = "", Optional ByVal Acrescimo As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ValorIsenta As String = "", Optional ByVal ValorNTributada As String = "", Optional ByVal ValorST As String = "") As Boolean
    ''' <summary>
    ''' 26 fields, all empty by default; Participante must match a 0150 Codigo, and C510 items and
    ''' C590 analytic lines follow under it.
    ''' </summary>
    Function Registro_C500(Optional ByVal Operacao As String = "", Optional ByVal Emitente As String = "", Optional ByVal Participante As String = "", Optional ByVal Modelo As String = "", Optional ByVal Situacao As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Classe As String = "", Optional ByVal Documento As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal DtSaida As String = "", Optional ByVal Total As String = "", Optional ByVal Desconto As String = "", Optional ByVal Fornecido As String = "", Optional ByVal Servico As String = "", Optional ByVal Terceiro As String = "", Optional ByVal Despesa As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal Informacao As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal Ligacao As String = "", Optional ByVal Tensao As String = "") As Boolean
    Function Registro_C510(Optional ByVal Item As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Classe As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal CstICMS As String = "", Optional ByVal Cfop As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal CreditoICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal AliquotaST As String = "", Optional ByVal ValorST As String = "", Optional ByVal Receita As String = "", Optional ByVal Participante As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CodConta As String = "") As Boolean
    Function Registro_C590(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal Observacao As String = "") As Boolean
    ''' <summary>
    ''' A consolidated record with 20 fields, heading C601 for cancelled numbers, C610 items and
    ''' C690 analytic lines.
    ''' </summary>
    Function Registro_C600(Optional ByVal Modelo As String = "", Optional ByVal Municipio As String = "", Optional ByVal Serie As String = "", Optional ByVal SubSerie As String = "", Optional ByVal Classe As String = "", Optional ByVal Consolidado As String = "", Optional ByVal Cancelado As String = "", Optional ByVal DtConsolidado As String = "", Optional ByVal Total As String = "", Optional ByVal Desconto As String = "", Optional ByVal Consumo As String = "", Optional ByVal Acumulado As String = "", Optional ByVal Terceiro As String = "", Optional ByVal Despesa As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "") As Boolean
    Function Registro_C601(Optional ByVal Documento As String = "") As Boolean
    Function Registro_C610(Optional ByVal Classe As String = "", Optional ByVal CodProduto As String = "", Optional ByVal Qde As String = "", Optional ByVal Unidade As String = "", Optional ByVal Valor As String = "", Optional ByVal Desconto As String = "", Optional ByVal CstICMS As String = "", Optional ByVal Cfop As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CodConta As String = "") As Boolean
    Function Registro_C690(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal BaseST As String = "", Optional ByVal ValorST As String = "", Optional ByVal Observacao As String = "") As Boolean
    ''' <summary>
    ''' Inicio and Fim bound the numbers covered, and Mestre and Chave identify the consolidated
    ''' file; C790 and C791 follow beneath.
    ''' </summary>
    Function Registro_C700(Optional ByVal Modelo As String = "", Optional ByVal Serie As String = "", Optional ByVal Inicio As String = "", Optional ByVal Fim As String = "", Optional ByVal DtInicio As String = "", Optional ByVal DtFim As String = "", Optional ByVal Mestre As String = "", Optional ByVal Chave As String = "") As Boolean
    Function Registro_C790(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ReduzICMS As String = "", Optional ByVal Observacao As String = "") As Boolean
    Function Registro_C791(Optional ByVal Uf As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "") As Boolean
    ''' <summary>
    ''' 16 fields; Chave takes the 44-digit key of the electronic receipt, and Desconto, Mercadoria
    ''' and Despesa follow it.
    ''' </summary>
    Function Registro_C800(Optional ByVal Modelo As String = "", Optional ByVal Situacao As String = "", Optional ByVal Cupom As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Valor As String = "", Optional ByVal ValorPIS As String = "", Optional ByVal ValorCOFINS As String = "", Optional ByVal CnpjCpf As String = "", Optional ByVal SerieSAT As String = "", Optional ByVal Chave As String = "", Optional ByVal Desconto As String = "", Optional ByVal Mercadoria As String = "", Optional ByVal Despesa As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal ValorPISst As String = "", Optional ByVal ValorCOFINSst As String = "") As Boolean
    Function Registro_C850(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal Observacao As String = "") As Boolean
    ''' <summary>
    ''' Inicio and Fim bound the receipt numbers the summary covers, with C890 analytic lines under
    ''' it.
    ''' </summary>
    Function Registro_C860(Optional ByVal Modelo As String = "", Optional ByVal SerieSAT As String = "", Optional ByVal DtEmissao As String = "", Optional ByVal Inicio As String = "", Optional ByVal Fim As String = "") As Boolean
    Function Registro_C890(Optional ByVal CstICMS As String = "", Optional ByVal CFOP As String = "", Optional ByVal AliquotaICMS As String = "", Optional ByVal Operacao As String = "", Optional ByVal BaseICMS As String = "", Optional ByVal ValorICMS As String = "", Optional ByVal Observacao As String = "") As Boolean
    ''' <summary>
    ''' Closes block C with no arguments, like the other closing functions.
    ''' </summary>
    Function Registro_C990() As Boolean
    ''' <summary>
    ''' Unlike the Registro_ functions, TextoECF and UnirSPED take required arguments and have no
    ''' Conta counterpart.
    ''' </summary>
    Function TextoECF(ByVal Texto As String, ByVal Perfil As String) As Boolean
    Function UnirSPED(ByVal ArquivoECF As String) As Boolean
    ''' <summary>
    ''' Opens block 1 with the same Movimento default as the other opening functions.
    ''' </summary>
    Function Registro_1001(Optional ByVal Movimento As String = "0") As Boolean
    ''' <summary>
    ''' Nine flags, each defaulting to "N"; the layout accepts "S" or "N" in each, so a call with no
    ''' arguments sends "N" nine times.
    ''' </summary>
    Function Registro_1010(Optional ByVal AverbacaoExporta As String = "N", Optional ByVal CreditoICMS As String = "N", Optional ByVal VarejoCombustivel As String = "N", Optional ByVal UsinaAcucar As String = "N", Optional ByVal RegObrigatorio As String = "N", Optional ByVal DistribuidoraEnergia As String = "N", Optional ByVal VendaCartao As String = "N", Optional ByVal DocumentoFiscal As String = "N", Optional ByVal TransporteAereo As String = "N") As Boolean
    ''' <summary>
    ''' Takes three fields, all empty by default.
    ''' </summary>
    Function Registro_1020(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_NAT_ACAO As String = "", Optional ByVal DT_DEC_ADM As String = "") As Boolean
    ''' <summary>
    ''' 17 fields of one PIS credit; 1101 details sit under it, and 1102 under each 1101.
    ''' </summary>
    Function Registro_1100(Optional ByVal PER_APU_CRED As String = "", Optional ByVal ORIG_CRED As String = "", Optional ByVal CNPJ_SUC As String = "", Optional ByVal COD_CRED As String = "", Optional ByVal VL_CRED_APU As String = "", Optional ByVal VL_CRED_EXT_APU As String = "", Optional ByVal VL_TOT_CRED_APU As String = "", Optional ByVal VL_CRED_DESC_PA_ANT As String = "", Optional ByVal VL_CRED_PER_PA_ANT As String = "", Optional ByVal VL_CRED_DCOMP_PA_ANT As String = "", Optional ByVal SD_CRED_DISP_EFD As String = "", Optional ByVal VL_CRED_DESC_EFD As String = "", Optional ByVal VL_CRED_PER_EFD As String = "", Optional ByVal VL_CRED_DCOMP_EDF As String = "", Optional ByVal VL_CRED_TRANS As String = "", Optional ByVal VL_CRED_OUT As String = "", Optional ByVal SLD_CRED_FIM As String = "") As Boolean
    Function Registro_1101(Optional ByVal COD_PART As String = "", Optional ByVal COD_ITEM As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal SER As String = "", Optional ByVal SUB_SER As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DT_OPER As String = "", Optional ByVal CHV_NFE As String = "", Optional ByVal VL_OPER As String = "", Optional ByVal CFOP As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal IND_ORIG_CRED As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal COD_CCUS As String = "", Optional ByVal DESC_COMPL As String = "", Optional ByVal PER_ESCRIT As String = "", Optional ByVal CNPJ As String = "") As Boolean
    Function Registro_1102(Optional ByVal VL_CRED_PIS_TRIB_MI As String = "", Optional ByVal VL_CRED_PIS_NT_MI As String = "", Optional ByVal VL_CRED_PIS_EXP As String = "") As Boolean
    ''' <summary>
    ''' From here to Registro_1800 the parameters omit ByVal, which VB treats the same as ByVal.
    ''' 1200 heads 1210 and 1220.
    ''' </summary>
    Function Registro_1200(Optional PER_APUR_ANT As String = "", Optional NAT_CONT_REC As String = "", Optional VL_CONT_APUR As String = "", Optional VL_CRED_PIS_DESC As String = "", Optional VL_CONT_DEV As String = "", Optional VL_OUT_DED As String = "", Optional VL_CONT_EXT As String = "", Optional VL_MUL As String = "", Optional VL_JUR As String = "", Optional DT_RECOL As String = "") As Boolean
    Function Registro_1210(Optional CNPJ As String = "", Optional CstPIS As String = "", Optional COD_PART As String = "", Optional DT_OPER As String = "", Optional VL_OPER As String = "", Optional VL_BC_PIS As String = "", Optional AliquotaPIS As String = "", Optional VL_PIS As String = "", Optional COD_CTA As String = "", Optional DESC_COMPL As String = "") As Boolean
    Function Registro_1220(Optional PER_APU_CRED As String = "", Optional ORIG_CRED As String = "", Optional COD_CRED As String = "", Optional VL_CRED As String = "") As Boolean
    Function Registro_1300(Optional IND_NAT_RET As String = "", Optional PR_REC_RET As String = "", Optional VL_RET_APU As String = "", Optional VL_RET_DED As String = "", Optional VL_RET_PER As String = "", Optional VL_RET_DCOMP As String = "", Optional SLD_RET As String = "") As Boolean
    ''' <summary>
    ''' The COFINS twin of Registro_1100 with the same 17 positions. A named call copied from 1100
    ''' must change VL_CRED_DCOMP_EDF to VL_CRED_DCOMP_EFD, since the two declarations spell that
    ''' parameter differently.
    ''' </summary>
    Function Registro_1500(Optional PER_APU_CRED As String = "", Optional ORIG_CRED As String = "", Optional CNPJ_SUC As String = "", Optional COD_CRED As String = "", Optional VL_CRED_APU As String = "", Optional VL_CRED_EXT_APU As String = "", Optional VL_TOT_CRED_APU As String = "", Optional VL_CRED_DESC_PA_ANT As String = "", Optional VL_CRED_PER_PA_ANT As String = "", Optional VL_CRED_DCOMP_PA_ANT As String = "", Optional SD_CRED_DISP_EFD As String = "", Optional VL_CRED_DESC_EFD As String = "", Optional VL_CRED_PER_EFD As String = "", Optional VL_CRED_DCOMP_EFD As String = "", Optional VL_CRED_TRANS As String = "", Optional VL_CRED_OUT As String = "", Optional SLD_CRED_FIM As String = "") As Boolean
    ''' <summary>
    ''' Mirrors Registro_1101 position for position, with CstCOFINS, VL_BC_COFINS, AliquotaCOFINS
    ''' and VL_COFINS in the PIS slots.
    ''' </summary>
    Function Registro_1501(Optional COD_PART As String = "", Optional COD_ITEM As String = "", Optional COD_MOD As String = "", Optional SER As String = "", Optional SUB_SER As String = "", Optional NUM_DOC As String = "", Optional DT_OPER As String = "", Optional CHV_NFE As String = "", Optional VL_OPER As String = "", Optional CFOP As String = "", Optional NAT_BC_CRED As String = "", Optional IND_ORIG_CRED As String = "", Optional CstCOFINS As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "", Optional COD_CCUS As String = "", Optional DESC_COMPL As String = "", Optional PER_ESCRIT As String = "", Optional CNPJ As String = "") As Boolean
    Function Registro_1502(Optional VL_CRED_COFINS_TRIB_MI As String = "", Optional VL_CRED_COFINS_NT_MI As String = "", Optional VL_CRED_COFINS_EXP As String = "") As Boolean
    ''' <summary>
    ''' The COFINS twins of 1200, 1210, 1220 and 1300 follow as 1600, 1610, 1620 and 1700, with the
    ''' same field counts.
    ''' </summary>
    Function Registro_1600(Optional PER_APUR_ANT As String = "", Optional NAT_CONT_REC As String = "", Optional VL_CONT_APUR As String = "", Optional VL_CRED_COFINS_DESC As String = "", Optional VL_CONT_DEV As String = "", Optional VL_OUT_DED As String = "", Optional VL_CONT_EXT As String = "", Optional VL_MUL As String = "", Optional VL_JUR As String = "", Optional DT_RECOL As String = "") As Boolean
    Function Registro_1610(Optional CNPJ As String = "", Optional CstCOFINS As String = "", Optional COD_PART As String = "", Optional DT_OPER As String = "", Optional VL_OPER As String = "", Optional VL_BC_COFINS As String = "", Optional AliquotaCOFINS As String = "", Optional VL_COFINS As String = "", Optional COD_CTA As String = "", Optional DESC_COMPL As String = "") As Boolean
    Function Registro_1620(Optional PER_APU_CRED As String = "", Optional ORIG_CRED As String = "", Optional COD_CRED As String = "", Optional VL_CRED As String = "") As Boolean
    Function Registro_1700(Optional IND_NAT_RET As String = "", Optional PR_REC_RET As String = "", Optional VL_RET_APU As String = "", Optional VL_RET_DED As String = "", Optional VL_RET_PER As String = "", Optional VL_RET_DCOMP As String = "", Optional SLD_RET As String = "") As Boolean
    ''' <summary>
    ''' 1800 heads 1809, which takes the same NUM_PROC and IND_PROC pair as the other process
    ''' records.
    ''' </summary>
    Function Registro_1800(Optional NC_IMOB As String = "", Optional REC_RECEB_RET As String = "", Optional REC_FIN_RET As String = "", Optional BC_RET As String = "", Optional ALIQ_RET As String = "", Optional VL_REC_UNI As String = "", Optional DT_REC_UNI As String = "", Optional COD_REC As String = "") As Boolean
    Function Registro_1809(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' Twelve fields, all empty by default, one consolidated group per call.
    ''' </summary>
    Function Registro_1900(Optional ByVal CNPJ As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal SER As String = "", Optional ByVal SUB_SER As String = "", Optional ByVal COD_SIT As String = "", Optional ByVal VL_TOT_REC As String = "", Optional ByVal QUANT_DOC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal CFOP As String = "", Optional ByVal INF_COMPL As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_1990() As Boolean
    ''' <summary>
    ''' Opens block 9; the 9900 lines and 9999 that follow carry counts of the whole file.
    ''' </summary>
    Function Registro_9001(Optional ByVal Movimento As String = "0") As Boolean
    ''' <summary>
    ''' Takes nothing, although the layout needs one 9900 line per record code written, so the
    ''' implementation must derive both the codes and their counts from what it has already written.
    ''' </summary>
    Function Registro_9900() As Boolean
    ''' <summary>
    ''' Takes nothing; the file's total line count it writes must come from the implementing object,
    ''' and it has to be the last record written.
    ''' </summary>
    Function Registro_9999() As Boolean
    Function Registro_D001(Optional ByVal Movimento As String = "0") As Boolean
    ''' <summary>
    ''' Takes the establishment's CNPJ and a QTD_REG_BLC string, both empty by default; the D
    ''' records of that establishment follow it.
    ''' </summary>
    Function Registro_D010(Optional ByVal CNPJ As String = "", Optional ByVal QTD_REG_BLC As String = "") As Boolean
    ''' <summary>
    ''' 22 fields for a transport document; CHV_CTE and CHV_CTE_REF take 44-digit keys, and COD_PART
    ''' must match a 0150 Codigo.
    ''' </summary>
    Function Registro_D100(Optional ByVal IND_OPER As String = "", Optional ByVal IND_EMIT As String = "", Optional ByVal COD_PART As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal COD_SIT As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal CHV_CTE As String = "", Optional ByVal DT_DOC As String = "", Optional ByVal DT_A_P As String = "", Optional ByVal TPCTe As String = "", Optional ByVal CHV_CTE_REF As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal IND_FRT As String = "", Optional ByVal VL_SERV As String = "", Optional ByVal VL_BC_ICMS As String = "", Optional ByVal VL_ICMS As String = "", Optional ByVal VL_NT As String = "", Optional ByVal COD_INF As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    ''' <summary>
    ''' D101 and D105 carry the PIS and COFINS shares of the same D100 in matching positions, so one
    ''' freight line usually means one call of each.
    ''' </summary>
    Function Registro_D101(Optional ByVal IND_NAT_FRT As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal CstPIS As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_D105(Optional ByVal IND_NAT_FRT As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    ''' <summary>
    ''' D111 has the same two fields as D209, D309, D359, D509, D609, F111, F129, F139, F211, F509,
    ''' F519, F559, F569 and 1809: NUM_PROC and IND_PROC, both empty by default.
    ''' </summary>
    Function Registro_D111(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' NUM_DOC_INI and NUM_DOC_FIN bound the numbers summarised, with D201 and D205 following for
    ''' PIS and COFINS.
    ''' </summary>
    Function Registro_D200(Optional ByVal COD_MOD As String = "", Optional ByVal COD_SIT As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC_INI As String = "", Optional ByVal NUM_DOC_FIN As String = "", Optional ByVal CFOP As String = "", Optional ByVal DT_REF As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "") As Boolean
    Function Registro_D201(Optional ByVal CstPIS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_D205(Optional ByVal CstCOFINS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_D209(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' Unlike D100 with D101 and D105, this record carries PIS and COFINS in one call, 18 fields in
    ''' all.
    ''' </summary>
    Function Registro_D300(Optional ByVal COD_MOD As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC_INI As String = "", Optional ByVal NUM_DOC_FIN As String = "", Optional ByVal CFOP As String = "", Optional ByVal DT_REF As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_D309(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' 22 fields for a printer's day; besides the rate-based amounts it has QUANT_BC and
    ''' rate-per-quantity fields for both PIS and COFINS.
    ''' </summary>
    Function Registro_D350(Optional ByVal COD_MOD As String = "", Optional ByVal ECF_MOD As String = "", Optional ByVal ECF_FAB As String = "", Optional ByVal DT_DOC As String = "", Optional ByVal CRO As String = "", Optional ByVal CRZ As String = "", Optional ByVal NUM_COO_FIN As String = "", Optional ByVal GT_FIN As String = "", Optional ByVal VL_BRT As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_D359(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' 21 fields; COD_PART must match a 0150 Codigo, and D501 and D505 follow with the PIS and
    ''' COFINS shares.
    ''' </summary>
    Function Registro_D500(Optional ByVal IND_OPER As String = "", Optional ByVal IND_EMIT As String = "", Optional ByVal COD_PART As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal COD_SIT As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DT_DOC As String = "", Optional ByVal DT_A_P As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal VL_SERV As String = "", Optional ByVal VL_SERV_NT As String = "", Optional ByVal VL_TERC As String = "", Optional ByVal VL_DA As String = "", Optional ByVal VL_BC_ICMS As String = "", Optional ByVal VL_ICMS As String = "", Optional ByVal COD_INF As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal VL_COFINS As String = "") As Boolean
    Function Registro_D501(Optional ByVal CstPIS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_D505(Optional ByVal CstCOFINS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_D509(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' A consolidated record of 18 fields, with D601 and D605 after it for PIS and COFINS by
    ''' COD_CLASS.
    ''' </summary>
    Function Registro_D600(Optional ByVal COD_MOD As String = "", Optional ByVal COD_MUN As String = "", Optional ByVal SER As String = "", Optional ByVal SUBSERIE As String = "", Optional ByVal IND_REC As String = "", Optional ByVal QTD_CONS As String = "", Optional ByVal DT_DOC_INI As String = "", Optional ByVal DT_DOC_FIN As String = "", Optional ByVal VL_DOC As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal VL_SERV As String = "", Optional ByVal VL_SERV_NT As String = "", Optional ByVal VL_TERC As String = "", Optional ByVal VL_DA As String = "", Optional ByVal VL_BC_ICMS As String = "", Optional ByVal VL_ICMS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal VL_COFINS As String = "") As Boolean
    Function Registro_D601(Optional ByVal COD_CLASS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_D605(Optional ByVal COD_CLASS As String = "", Optional ByVal VL_ITEM As String = "", Optional ByVal VL_DESC As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_D609(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' Closes block D; like the other closing functions, it takes no arguments.
    ''' </summary>
    Function Registro_D990() As Boolean
    ''' <summary>
    ''' Movimento, Inicio and Termino all default to "0" or empty; E110 follows with the period's
    ''' totals.
    ''' </summary>
    Function Registro_E100(Optional ByVal Movimento As String = "0", Optional ByVal Inicio As String = "", Optional ByVal Termino As String = "") As Boolean
    ''' <summary>
    ''' Fourteen amounts, each defaulting to "0,00", so an omitted total still goes out as zero;
    ''' values are passed already formatted with a comma, such as "150,00".
    ''' </summary>
    Function Registro_E110(Optional ByVal TotalDebito As String = "0,00", Optional ByVal ValorAjusteDebito As String = "0,00", Optional ByVal TotalAjusteDebito As String = "0,00", Optional ByVal TotalAjusteCredito As String = "0,00", Optional ByVal TotalCredito As String = "0,00", Optional ByVal ValorAjusteCredito As String = "0,00", Optional ByVal AjusteCredito As String = "0,00", Optional ByVal AjusteEstornoDebito As String = "0,00", Optional ByVal SaldoCredor As String = "0,00", Optional ByVal SaldoDevedor As String = "0,00", Optional ByVal TotalDeducao As String = "0,00", Optional ByVal TotalICMS As String = "0,00", Optional ByVal SaldoTransportar As String = "0,00", Optional ByVal ValorRecolhido As String = "0,00") As Boolean
    Function Registro_E990() As Boolean
    ''' <summary>
    ''' Opens block F with the usual Movimento default.
    ''' </summary>
    Function Registro_F001(Optional ByVal Movimento As String = "0") As Boolean
    ''' <summary>
    ''' Takes only the establishment's CNPJ; the F records that follow belong to it until the next
    ''' F010.
    ''' </summary>
    Function Registro_F010(Optional ByVal CNPJ As String = "") As Boolean
    ''' <summary>
    ''' 18 fields, with PIS and COFINS in one call; COD_PART, COD_ITEM, COD_CTA and COD_CCUS must
    ''' match keys given in block 0.
    ''' </summary>
    Function Registro_F100(Optional ByVal IND_OPER As String = "", Optional ByVal COD_PART As String = "", Optional ByVal COD_ITEM As String = "", Optional ByVal DT_OPER As String = "", Optional ByVal VL_OPER As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal IND_ORIG_CRED As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal COD_CCUS As String = "", Optional ByVal DESC_DOC_OPER As String = "") As Boolean
    Function Registro_F111(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' F120 and F130 both describe fixed assets: F130 adds NUM_PROC, MES_OPER_AQUIS, VL_OPER_AQUIS,
    ''' VL_BC_CRED and IND_NR_PARC, and each is followed by its own process record, F129 or F139.
    ''' </summary>
    Function Registro_F120(Optional ByVal NAT_BC_CRED As String = "", Optional ByVal IDENT_BEM_IMOB As String = "", Optional ByVal IND_ORIG_CRED As String = "", Optional ByVal IND_UTIL_BEM_IMOB As String = "", Optional ByVal VL_OPER_DEP As String = "", Optional ByVal PARC_OPER_NAO_BC_CRED As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal COD_CCUS As String = "", Optional ByVal DESC_BEM_IMOB As String = "") As Boolean
    Function Registro_F129(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    Function Registro_F130(Optional ByVal NUM_PROC As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal IDENT_BEM_IMOB As String = "", Optional ByVal IND_ORIG_CRED As String = "", Optional ByVal IND_UTIL_BEM_IMOB As String = "", Optional ByVal MES_OPER_AQUIS As String = "", Optional ByVal VL_OPER_AQUIS As String = "", Optional ByVal PARC_OPER_NAO_BC_CRED As String = "", Optional ByVal VL_BC_CRED As String = "", Optional ByVal IND_NR_PARC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal COD_CCUS As String = "", Optional ByVal DESC_BEM_IMOB As String = "") As Boolean
    Function Registro_F139(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' 13 fields, with PIS and COFINS side by side and no process child.
    ''' </summary>
    Function Registro_F150(Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_TOT_EST As String = "", Optional ByVal EST_IMP As String = "", Optional ByVal VL_BC_EST As String = "", Optional ByVal VL_BC_MEN_EST As String = "", Optional ByVal CstPIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_CRED_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_CRED_COFINS As String = "", Optional ByVal DESC_EST As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    ''' <summary>
    ''' 21 fields for one unit sold; F205, F210 and F211 sit beneath it.
    ''' </summary>
    Function Registro_F200(Optional ByVal IND_OPER As String = "", Optional ByVal UNID_IMOB As String = "", Optional ByVal IDENT_EMP As String = "", Optional ByVal DESC_UNID_IMOB As String = "", Optional ByVal NUM_CONT As String = "", Optional ByVal CPF_CNPJ_ADQU As String = "", Optional ByVal DT_OPER As String = "", Optional ByVal VL_TOT_VEND As String = "", Optional ByVal VL_REC_ACUM As String = "", Optional ByVal VL_TOT_REC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal PERC_REC_RECEB As String = "", Optional ByVal IND_NAT_EMP As String = "", Optional ByVal INF_COMP As String = "") As Boolean
    Function Registro_F205(Optional ByVal VL_CUS_INC_AC As String = "", Optional ByVal VL_CUS_INC_PER_ESC As String = "", Optional ByVal VL_CUS_INC_ACUM As String = "", Optional ByVal VL_EXC_BC_CUS_INC_ACUM As String = "", Optional ByVal VL_BC_CUS_INC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_CRED_PIS_ACUM As String = "", Optional ByVal VL_CRED_PIS_DESC_ANT As String = "", Optional ByVal VL_CRED_PIS_DESC As String = "", Optional ByVal VL_CRED_PIS_DESC_FUT As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_CRED_COFINS_ACUM As String = "", Optional ByVal VL_CRED_COFINS_DESC_ANT As String = "", Optional ByVal VL_CRED_COFINS_DESC As String = "", Optional ByVal VL_CRED_COFINS_DESC_FUT As String = "") As Boolean
    Function Registro_F210(Optional ByVal VL_CUS_ORC As String = "", Optional ByVal VL_EXC As String = "", Optional ByVal VL_CUS_ORC_AJU As String = "", Optional ByVal VL_BC_CRED As String = "", Optional ByVal CstPIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_CRED_PIS_UTIL As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_CRED_COFINS_UTIL As String = "") As Boolean
    Function Registro_F211(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' F500 and F550 take rate-based bases, while F510 and F560 take QUANT_BC and rate-per-quantity
    ''' fields in the same positions, so all four share the 15-field shape.
    ''' </summary>
    Function Registro_F500(Optional ByVal VL_REC_CAIXA As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_DESC_PIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean
    Function Registro_F509(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    Function Registro_F510(Optional ByVal VL_REC_CAIXA As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_DESC_PIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean
    Function Registro_F519(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' Ten fields; CstPIS and CstCOFINS sit together after VL_REC_DET.
    ''' </summary>
    Function Registro_F525(Optional ByVal VL_REC As String = "", Optional ByVal IND_REC As String = "", Optional ByVal CnpjCpf As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal COD_ITEM As String = "", Optional ByVal VL_REC_DET As String = "", Optional ByVal CstPIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal INFO_COMPL As String = "", Optional ByVal COD_CTA As String = "") As Boolean
    Function Registro_F550(Optional ByVal VL_REC_COMP As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_DESC_PIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean
    Function Registro_F559(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    Function Registro_F560(Optional ByVal VL_REC_COM As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_DESC_PIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_DESC_COFINS As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_MOD As String = "", Optional ByVal CFOP As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal INFO_COMPL As String = "") As Boolean
    Function Registro_F569(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean
    ''' <summary>
    ''' Ten fields describing a retention, with VL_RET_PIS and VL_RET_COFINS near the end.
    ''' </summary>
    Function Registro_F600(Optional ByVal IND_NAT_RET As String = "", Optional ByVal DT_RET As String = "", Optional ByVal VL_BC_RET As String = "", Optional ByVal VL_RET As String = "", Optional ByVal COD_RET As String = "", Optional ByVal IND_NAT_REC As String = "", Optional ByVal CNPJ As String = "", Optional ByVal VL_RET_PIS As String = "", Optional ByVal VL_RET_COFINS As String = "", Optional ByVal IND_DESC As String = "") As Boolean
    ''' <summary>
    ''' F700 and F800 take seven and eight fields, all empty by default.
    ''' </summary>
    Function Registro_F700(Optional ByVal IND_ORI_DED As String = "", Optional ByVal IND_NAT_DED As String = "", Optional ByVal VL_DED_PIS As String = "", Optional ByVal VL_DED_COFINS As String = "", Optional ByVal VL_BC_OPER As String = "", Optional ByVal CNPJ As String = "", Optional ByVal INF_COMP As String = "") As Boolean
    Function Registro_F800(Optional ByVal IND_NAT_EVEN As String = "", Optional ByVal DT_EVEN As String = "", Optional ByVal CNPJ_SUCED As String = "", Optional ByVal PA_CONT_CRED As String = "", Optional ByVal COD_CRED As String = "", Optional ByVal VL_CRED_PIS As String = "", Optional ByVal VL_CRED_COFINS As String = "", Optional ByVal PER_CRED_CIS As String = "") As Boolean
    ''' <summary>
    ''' Closes block F, with no arguments.
    ''' </summary>
    Function Registro_F990() As Boolean
    ''' <summary>
    ''' Only the opening and closing records of blocks G and H can be written through this
    ''' interface.
    ''' </summary>
    Function Registro_G001(Optional ByVal Movimento As String = "0") As Boolean
    Function Registro_G990() As Boolean
    Function Registro_H001(Optional ByVal Movimento As String = "0") As Boolean
    Function Registro_H990() As Boolean
    ''' <summary>
    ''' Opens block M with the usual Movimento default.
    ''' </summary>
    Function Registro_M001(Optional ByVal Movimento As String = "0") As Boolean
    ''' <summary>
    ''' 14 fields of one PIS credit; M105 and M110 sit beneath it.
    ''' </summary>
    Function Registro_M100(Optional ByVal COD_CRED As String = "", Optional ByVal IND_CRED_ORI As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_CRED As String = "", Optional ByVal VL_AJUS_ACRES As String = "", Optional ByVal VL_AJUS_REDUC As String = "", Optional ByVal VL_CRED_DIF As String = "", Optional ByVal VL_CRED_DISP As String = "", Optional ByVal IND_DESC_CRED As String = "", Optional ByVal VL_CRED_DESC As String = "", Optional ByVal SLD_CRED As String = "") As Boolean
    Function Registro_M105(Optional ByVal NAT_BC_CRED As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS_TOT As String = "", Optional ByVal VL_BC_PIS_CUM As String = "", Optional ByVal VL_BC_PIS_NC As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal QUANT_BC_PIS_TOT As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal DESC_CRED As String = "") As Boolean
    Function Registro_M110(Optional ByVal IND_AJ As String = "", Optional ByVal VL_AJ As String = "", Optional ByVal COD_AJ As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DESCR_AJ As String = "", Optional ByVal DT_REF As String = "") As Boolean
    ''' <summary>
    ''' Twelve totals of the period's PIS contribution, all empty by default; M210 and its
    ''' dependants follow.
    ''' </summary>
    Function Registro_M200(Optional ByVal VL_TOT_CONT_NC_PER As String = "", Optional ByVal VL_TOT_CRED_DESC As String = "", Optional ByVal VL_TOT_CRED_DESC_ANT As String = "", Optional ByVal VL_TOT_CONT_NC_DEV As String = "", Optional ByVal VL_RET_NC As String = "", Optional ByVal VL_OUT_DED_NC As String = "", Optional ByVal VL_CONT_NC_REC As String = "", Optional ByVal VL_TOT_CONT_CUM_PER As String = "", Optional ByVal VL_RET_CUM As String = "", Optional ByVal VL_OUT_DED_CUM As String = "", Optional ByVal VL_CONT_CUM_REC As String = "", Optional ByVal VL_TOT_CONT_REC As String = "") As Boolean
    ''' <summary>
    ''' Twelve fields; M211 has the same five fields as its COFINS twin M611.
    ''' </summary>
    Function Registro_M210(Optional ByVal COD_CONT As String = "", Optional ByVal VL_REC_BRT As String = "", Optional ByVal VL_BC_CONT As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal QUANT_BC_PIS As String = "", Optional ByVal AliquotaPIS_QUANT As String = "", Optional ByVal VL_CONT_APUR As String = "", Optional ByVal VL_AJUS_ACRES As String = "", Optional ByVal VL_AJUS_REDUC As String = "", Optional ByVal VL_CONT_DIFER As String = "", Optional ByVal VL_CONT_DIFER_ANT As String = "", Optional ByVal VL_CONT_PER As String = "") As Boolean
    Function Registro_M211(Optional ByVal IND_TIP_COOP As String = "", Optional ByVal VL_BC_CONT_ANT_EXC_COOP As String = "", Optional ByVal VL_EXC_COOP_GER As String = "", Optional ByVal VL_EXC_ESP_COOP As String = "", Optional ByVal VL_BC_CONT As String = "") As Boolean
    Function Registro_M220(Optional ByVal IND_AJ As String = "", Optional ByVal VL_AJ As String = "", Optional ByVal COD_AJ As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DESCR_AJ As String = "", Optional ByVal DT_REF As String = "") As Boolean
    ''' <summary>
    ''' Six fields; the COFINS twin M630 calls its second parameter VL_VENDA, where this one calls
    ''' it VL_VEND, so named calls copied between them must change it.
    ''' </summary>
    Function Registro_M230(Optional ByVal CNPJ As String = "", Optional ByVal VL_VEND As String = "", Optional ByVal VL_NAO_RECEB As String = "", Optional ByVal VL_CONT_DIF As String = "", Optional ByVal VL_CRED_DIF As String = "", Optional ByVal COD_CRED As String = "") As Boolean
    Function Registro_M300(Optional ByVal COD_CONT As String = "", Optional ByVal VL_CONT_APUR_DIFER As String = "", Optional ByVal NAT_CRED_DESC As String = "", Optional ByVal VL_CRED_DESC_DIFER As String = "", Optional ByVal VL_CONT_DIFER_ANT As String = "", Optional ByVal PER_APUR As String = "", Optional ByVal DT_RECEB As String = "") As Boolean
    ''' <summary>
    ''' M350 has no COFINS twin among the declarations, unlike the other PIS codes of this block.
    ''' </summary>
    Function Registro_M350(Optional ByVal VL_TOT_FOL As String = "", Optional ByVal VL_EXC_BC As String = "", Optional ByVal VL_TOT_BC As String = "", Optional ByVal AliquotaPIS_FOL As String = "", Optional ByVal VL_TOT_CONT_FOL As String = "") As Boolean
    ''' <summary>
    ''' M400 heads M410, as M800 heads M810 for COFINS.
    ''' </summary>
    Function Registro_M400(Optional ByVal CstPIS As String = "", Optional ByVal VL_TOT_REC As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal DESC_COMPL As String = "") As Boolean
    Function Registro_M410(Optional ByVal NAT_REC As String = "", Optional ByVal VL_REC As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal DESC_COMPL As String = "") As Boolean
    ''' <summary>
    ''' 15 fields against Registro_M100's 14: DESC_COMPL sits fifth here, so a positional call
    ''' copied from M100 moves every value from QUANT_BC_COFINS on one place too early. The later
    ''' name VL_CRED_DIFER also differs from M100's VL_CRED_DIF.
    ''' </summary>
    Function Registro_M500(Optional ByVal COD_CRED As String = "", Optional ByVal IND_CRED_ORI As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal DESC_COMPL As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", Optional ByVal VL_CRED As String = "", Optional ByVal VL_AJUS_ACRES As String = "", Optional ByVal VL_AJUS_REDUC As String = "", Optional ByVal VL_CRED_DIFER As String = "", Optional ByVal VL_CRED_DISP As String = "", Optional ByVal IND_DESC_CRED As String = "", Optional ByVal VL_CRED_DESC As String = "", Optional ByVal SLD_CRED As String = "") As Boolean
    Function Registro_M505(Optional ByVal NAT_BC_CRED As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS_TOT As String = "", Optional ByVal VL_BC_COFINS_CUM As String = "", Optional ByVal VL_BC_COFINS_NC As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal QUANT_BC_COFINS_TOT As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal DESC_CRED As String = "") As Boolean
    Function Registro_M510(Optional ByVal IND_AJ As String = "", Optional ByVal VL_AJ As String = "", Optional ByVal COD_AJ As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DESCR_AJ As String = "", Optional ByVal DT_REF As String = "") As Boolean
    ''' <summary>
    ''' Mirrors Registro_M200 field for field, for COFINS.
    ''' </summary>
    Function Registro_M600(Optional ByVal VL_TOT_CONT_NC_PER As String = "", Optional ByVal VL_TOT_CRED_DESC As String = "", Optional ByVal VL_TOT_CRED_DESC_ANT As String = "", Optional ByVal VL_TOT_CONT_NC_DEV As String = "", Optional ByVal VL_RET_NC As String = "", Optional ByVal VL_OUT_DED_NC As String = "", Optional ByVal VL_CONT_NC_REC As String = "", Optional ByVal VL_TOT_CONT_CUM_PER As String = "", Optional ByVal VL_RET_CUM As String = "", Optional ByVal VL_OUT_DED_CUM As String = "", Optional ByVal VL_CONT_CUM_REC As String = "", Optional ByVal VL_TOT_CONT_REC As String = "") As Boolean
    Function Registro_M610(Optional ByVal COD_CONT As String = "", Optional ByVal VL_REC_BRT As String = "", Optional ByVal VL_BC_CONT As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal QUANT_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS_QUANT As String = "", Optional ByVal VL_CONT_APUR As String = "", Optional ByVal VL_AJUS_ACRES As String = "", Optional ByVal VL_AJUS_REDUC As String = "", Optional ByVal VL_CONT_DIFER As String = "", Optional ByVal VL_CONT_DIFER_ANT As String = "", Optional ByVal VL_CONT_PER As String = "") As Boolean
    Function Registro_M611(Optional ByVal IND_TIP_COOP As String = "", Optional ByVal VL_BC_CONT_ANT_EXC_COOP As String = "", Optional ByVal VL_EXC_COOP_GER As String = "", Optional ByVal VL_EXC_ESP_COOP As String = "", Optional ByVal VL_BC_CONT As String = "") As Boolean
    Function Registro_M620(Optional ByVal IND_AJ As String = "", Optional ByVal VL_AJ As String = "", Optional ByVal COD_AJ As String = "", Optional ByVal NUM_DOC As String = "", Optional ByVal DESCR_AJ As String = "", Optional ByVal DT_REF As String = "") As Boolean
    Function Registro_M630(Optional ByVal CNPJ As String = "", Optional ByVal VL_VENDA As String = "", Optional ByVal VL_NAO_RECEB As String = "", Optional ByVal VL_CONT_DIF As String = "", Optional ByVal VL_CRED_DIF As String = "", Optional ByVal COD_CRED As String = "") As Boolean
    ''' <summary>
    ''' Mirrors Registro_M300 field for field, for COFINS.
    ''' </summary>
    Function Registro_M700(Optional ByVal COD_CONT As String = "", Optional ByVal VL_CONT_APUR_DIFER As String = "", Optional ByVal NAT_CRED_DESC As String = "", Optional ByVal VL_CRED_DESC_DIFER As String = "", Optional ByVal VL_CONT_DIFER_ANT As String = "", Optional ByVal PER_APUR As String = "", Optional ByVal DT_RECEB As String = "") As Boolean
    Function Registro_M800(Optional ByVal CstCOFINS As String = "", Optional ByVal VL_TOT_REC As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal DESC_COMPL As String = "") As Boolean
    Function Registro_M810(Optional ByVal NAT_REC As String = "", Optional ByVal VL_REC As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal DESC_COMPL As String = "") As Boolean
    ''' <summary>
    ''' Closes block M; like every closing function here, it takes no arguments.
    ''' </summary>
    Function Registro_M990() As Boolean
End Interface
