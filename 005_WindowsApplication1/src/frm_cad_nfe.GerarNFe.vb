' Builds an electronic invoice (NF-e) from this form's text boxes and product grid, then signs,
' validates and sends it, and also handles printing, loading a note by number and cancelling a
' note. GeraNFE first configures a new TalroLio.Alsalia_NFe in the shared field TALROLIO_NFE. It
' then computes the 44-character access key and calls the Alsalia_* section routines in a fixed
' order: start, identification, optional reference, issuer, recipient, one product-and-tax block
' per grid row, totals, transport, volume, additional info and footer. Next it signs and validates
' the file named from LocalEnviado plus the key, and sends it only if validation passes. The
' form-level vAmbiente, vContador and vHistorio_Parcelamento are read or written here.
' bt_cancelar_Click builds its own component instance and cancels by key and protocol.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Xml
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The body reads all its data from form controls and form-level fields, not from IDNOTA, NOTA,
    ''' DTEMISSAO or ACAO. It shows results through txt_chave, txt_protocolo and message boxes.
    ''' </summary>
    Public Function GeraNFE(ByVal IDNOTA As String, ByVal NOTA As String, ByVal DTEMISSAO As String, Optional ByVal ACAO As String = "")


        '#################################################################################
        'ZONA DE PROTOCOLOS #############################################################
        '#################################################################################


        TALROLIO_NFE = New TalroLio.Alsalia_NFe

        ' vAmbiente is also what the recipient section tests against "2" to swap in the fixed test
        ' recipient, and it feeds tpAmb, so all three stay consistent.
        TALROLIO_NFE.Ambiente = vAmbiente
        TALROLIO_NFE.Estado = txt_cod_uf_dados_emitente.Text

        ' Only the first character of the combo text is used. An entry beginning with "1" sets
        ' TpEmissao to "1", and the key and tpEmis below take the same character.
        TALROLIO_NFE.TpEmissao = Mid(cmb_forma_emissao.Text, 1, 1)
        ' LocalEnviado is handed to Alsalia_Inicio and later used to build the path of the file to
        ' sign, validate and send. Changing it here moves all three together.
        TALROLIO_NFE.LocalEnviado = "c:\Renvavo\nfe_saida\log\"
        TALROLIO_NFE.LocalAutoriza = "c:\Renvavo\nfe_saida\xmldestinatario\"
        TALROLIO_NFE.LocalEsquema = "c:\Renvavo\nfe_saida\esquema2\"
        TALROLIO_NFE.LocalRetorno = "c:\Renvavo\nfe_saida\log\"

        ' The certificate name is assigned before CertificadoSelecionar, and the server setting is
        ' registered under "Servidor"/"NFe" before ConsultarServico runs, so the service query
        ' uses both.
        TALROLIO_NFE.Certificado = My.Settings.Certificado_Nome
        Call New TalroLio.Alsalia_Funcao().Registro("Servidor", My.Settings.Servidor_SEFAZ, "NFe")
        TALROLIO_NFE.CertificadoSelecionar()
        TALROLIO_NFE.ConsultarServico()
        '#################################################################################
        '#################################################################################


        Dim INDIEDES As String

        ' These assignments convert text to Integer implicitly. An empty or non-numeric box throws
        ' InvalidCastException here, before any section is written.
        Dim intCODUF As Integer = txt_cod_uf_dados_emitente.Text
        ' dt_emissao.Value is turned into its culture-dependent string and cut to the first ten
        ' characters, which keeps the date part of a dd/MM/yyyy string.
        Dim dtaEMI As String = Mid(dt_emissao.Value, 1, 10)
        Dim strCGCEMI As String = txt_cnpj_dados_emitente.Text
        Dim intMODNF As Integer = "55"
        Dim intSERINT As Integer = txt_serie_nfe.Text
        Dim vTPeMISSAO As Integer = Mid(cmb_forma_emissao.Text, 1, 1)
        ' Convert.ToInt32 throws FormatException on empty text. Leading zeros are dropped, so
        ' "000000123" becomes 123.
        Dim vNRNFENTREE As Integer = Convert.ToInt32(txt_nr_nfe.Text)
        '
        ' CALCULA A CHAVE DA NOTA ELETRONICA
        txt_chave.Text = Alsalia_ChaveNFe(intCODUF, dtaEMI, strCGCEMI, intMODNF, intSERINT, vTPeMISSAO, vNRNFENTREE)

        '
        ' INICIALIZA AS VARIAVEIS
        Alsalia_Inicio(txt_chave.Text, "2.00", TALROLIO_NFE.LocalEnviado)

        'INICIO MENSAGEM
        'INSERE IDENTIFICAO DO NFE
        Dim tipo_operacao As String = ""
        ' The two-letter state of the issuer is compared with the client's. Equal text gives 1 and
        ' anything else, including an empty client state, gives 2.
        If txt_uf_dados_emitente.Text = txt_uf_dados_cliente.Text Then
            tipo_operacao = 1
        Else
            tipo_operacao = 2

        End If
        '
        Dim cUF As Integer = txt_cod_uf_dados_emitente.Text                                                             ' CODIGO DO ESTADO
        ' In the standard 44-character access key, characters 36 to 43 are the eight-digit numeric
        ' code. Storing it as Integer drops leading zeros, so "00012345" becomes 12345.
        Dim cNF As Integer = Mid(txt_chave.Text, 36, 8)                                                                 ' CHAVE DE ACESSOS
        Dim natOP As String = txt_cfop.Text                                                                             ' NATUREZA DA OPERACAO
        ' As with the other combos, only the leading digit of the selected text is taken and
        ' converted.
        Dim indPag As Integer = Mid(cmb_tipo_pagamento.Text, 1, 1)                                                      ' INDICADOR DE PARCELAS (0- VISTA, 1-PRAZO)
        Dim mod_produto As Integer = 55                                                                                 ' MODELO DA NOTA
        Dim serie As Integer = txt_serie_nfe.Text                                                                       ' SERIE
        ' Round-tripping through Int32 strips the padding typed in the box, so "000000123" is
        ' passed as "123".
        Dim nNF As String = Convert.ToInt32(txt_nr_nfe.Text)                                                            ' NUMERO DA NOTA
        ' The ten-character date string is parsed back to a Date with the current culture, so
        ' dhEmi carries midnight as its time.
        Dim dhEmi As Date = Mid(dt_emissao.Value, 1, 10)                                                                'CONVERTE VARIAVEL DHEMI PARA DATETIME
        Dim dhSaiEnt As String = Mid(dt_saida_mercadoria.Value, 1, 10)                                                  ' DATA DE SAIDA DO PRODUT0 DO ALMOXARIFADO
        Dim tpNF As String
        ' Same rule as tipo_operacao: matching issuer and client states give "1", different states
        ' give "2".
        If txt_uf_dados_emitente.Text = txt_uf_dados_cliente.Text Then
            tpNF = "1"
        Else
            tpNF = "2"
        End If
        Dim tpSaida As String = "1"                                                                                     ' ENTRADA / SAIDA
        Dim cMunFG As String = txt_cod_municipio_dados_emitente.Text                                                    ' CODIGO DA CIDADE
        Dim tpImp As Integer = 1                                                                                        ' INDICA O LAYOUT DE IMPRESSAO
        ' Taken from the same emission type the key above uses (first character of
        ' cmb_forma_emissao), so this field and the key agree.
        Dim tpEmis As Integer = vTPeMISSAO                                                                              ' TIPO DE EMISSAO
        ' vAmbiente converts implicitly to Integer, so a value like "2" becomes 2.
        Dim tpAmb As Integer = vAmbiente                                                                                ' AMBIENTE
        Dim finNFe As Integer = Mid(cmb_finalidade.Text, 1, 1)                                                          ' FINALIDADE DA NOTA
        Dim verProc As Integer = 0                                                                                      ' VERSAO DO PROCESSO
        Dim versao As String = "3.10"                                                                                   ' VERSAO DO LAYOUT
        Dim cNFiscal As String = txt_cnpj_dados_emitente.Text                                                          ' CNPJ DO EMITENTE
        ' The 44th character of the key is its check digit, and it is passed on separately from
        ' the full key.
        Dim dv As String = Mid(txt_chave.Text, 44, 1)                                                                   ' DIGITO VERIFICADOR DA CHAVE
        ' Now() is converted to a string in the current culture and is passed whatever the
        ' emission type.
        Dim dhCont As String = Now()                                                                                    ' DATA DE CONTINGENCIA OFF-LINE
        Dim MOTCont As String = TXT_Justificativa.Text                                                                  ' MOTIVO DA ENTRADA EM CONTINGENCIA OFF-LINE
        Dim finDevolMerc As Boolean
        ' The flag needs an exact match of the whole combo text. The reference and observation
        ' branches look only at the first character "4".
        If cmb_finalidade.Text = "4 - Devolução de Mercadoria" Then
            finDevolMerc = True
        Else
            finDevolMerc = False
        End If
        '
        Dim indfinal As String = "1"                                                                                    ' CONSUMIDOR FINAL 
        '
        Alsalia_IDNFe(cUF, cNF, natOP, indPag, mod_produto, serie, nNF, dhEmi, dhSaiEnt, tpNF, tpSaida, cMunFG, tpImp, tpEmis, _
         tpAmb, finNFe, verProc, versao, cNFiscal, dv, dhCont, MOTCont, finDevolMerc, indfinal, "0")
        '

        If Mid(cmb_finalidade.Text, 1, 1) = "4" Then
            ' For a return, the note typed in txt_nota_fiscal_referencia is referenced with model
            ' "55" right after the identification section, before the issuer.
            Alsalia_ReferenciaNFe("55", txt_nota_fiscal_referencia.Text, "", True)
        End If

        'INSERE DADOS DO EMITENTE DA NOTA
        Dim cNPJ_INSERE5 As String = txt_cnpj_dados_emitente.Text
        Dim XNomeINSERE5 As String = txt_razao_social.Text
        Dim xFantINSERE5 As String = txt_nome_fantasia_emitente.Text
        ' The state registration comes from the form. The substitute and municipal registrations
        ' and the activity code are always sent empty.
        Dim IE_INSERE5 As String = txt_inscricao_estadual.Text                                                                     ' INSCRICAO ESTADUAL
        Dim IEST_INSERE5 As String = ""                                                                                             ' INSCRICAO ESTADUAL ST
        Dim IM_INSERE5 As String = ""                                                                                               ' INSCRICAO MUNICIPAL
        Dim CNAE_INSERE5 As String = ""
        Dim xLgr_INSERE5 As String = txt_endereco_dados_emitente.Text
        Dim nro_INSERE5 As String = txt_numero_emitente.Text
        Dim xCpl_INSERE5 As String = txt_complemento_dados_emitente.Text
        Dim xBairro_INSERE5 As String = txt_bairro_dados_emitente.Text                                                             ' BAIRRO
        Dim cMun_INSERE5 As String = txt_cod_municipio_dados_emitente.Text
        Dim xMun_INSERE5 As String = txt_municipio_dados_emitente.Text                                                             ' MUNICIPIO
        Dim UF_INSERE5 As String = txt_uf_dados_emitente.Text                                                                      ' ESTADO ABREVIADO
        Dim CEP_INSERE5 As String = txt_cep_dados_emitente.Text                                                                    ' CEP
        Dim cPais_INSERE5 As String = "1058"
        Dim xPais_INSERE5 As String = "Brasil"                                                                                     ' PAIS
        Dim fone_INSERE5 As String = txt_telefone_dados_emitente.Text                                                              ' TELFONE
        ' The indicator is fixed at 1 for the issuer, whatever the form shows.
        Dim indIEDest_5 As Integer = 1 'INDICA SE O CLIENTE É CONTRIBUINTE OU NAO (DEVE SER INFORMADO CONFORME EMPRESA)
        '
        Alsalia_Emitente(cNPJ_INSERE5, XNomeINSERE5, xFantINSERE5, IE_INSERE5, IEST_INSERE5, IM_INSERE5, CNAE_INSERE5, xLgr_INSERE5, nro_INSERE5, xCpl_INSERE5, _
         xBairro_INSERE5, cMun_INSERE5, xMun_INSERE5, UF_INSERE5, CEP_INSERE5, cPais_INSERE5, xPais_INSERE5, fone_INSERE5, indIEDest_5)
        '
        'INSERE DADOS DO CLIENTE DA NOTA        
        Dim cNPJ_6 As String
        Dim NOME_CLIENTE_6 As String

        ' INDIEDES is assigned in both branches, so it always has a value when
        ' Alsalia_Destinatario runs. In the test environment it is empty.
        If vAmbiente = "2" Then             ' SE FOR AMBIENTE DE HOMOLOGACAO A RAZAO E CNPJ SAO FIXAS
            cNPJ_6 = "99.999.999/0001-91"
            NOME_CLIENTE_6 = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
            INDIEDES = ""
        Else
            cNPJ_6 = txt_cnpj_dados_cliente.Text
            NOME_CLIENTE_6 = txt_cliente.Text
            INDIEDES = txt_inscricao_dados_cliente.Text
        End If

        ' The address, city, state and contact fields come from the client controls in both
        ' environments. Only the document number, name and registration are replaced in
        ' homologation.
        Dim Endereco_CLIENTE_6 As String = txt_endereco_dados_cliente.Text                                                         ' ENDERECO
        Dim NUMERO_CLIENTE_6 As String = txt_numero_dados_cliente.Text
        Dim COMPLEMENTO As String = ""
        Dim BAIRRO_CLIENTE_6 As String = txt_bairro_dados_cliente.Text                                                             ' BAIRRO 
        Dim cMun As String = txt_cod_mun_cliente.Text
        Dim MUNICIPIO_CLIENTE_6 As String = txt_municipio_dados_cliente.Text                                                       ' MUNICIPIO
        Dim UF_CLIENTE_6 As String = txt_uf_dados_cliente.Text                                                                     ' ESTADO ABREVIADO
        Dim CEP_CLIENTE_6 As String = txt_cep_dados_cliente.Text                                                                   ' CEP
        Dim cPais As String = "1058"
        Dim xPais As String = "Brasil"
        Dim VCELCLIENTE_6 As String = txt_fone_fax_dados_cliente.Text
        Dim ISUF As String = ""
        Dim IM As String = ""
        Dim EMAIL_6 As String = txt_email_nfe.Text                                                                                  ' EMAIL DO CLIENTE
        ' The recipient indicator is passed empty, and ISUF and IM are empty too.
        Dim vIndIeDest As String = ""                                                                                               ' INDICADOR A REFERENCIA DO CLIENTE (1 - CONTRIBUINTE 2- ISENTO 9- NAO CONTRIBUINTE)

        '
        Alsalia_Destinatario(cNPJ_6, NOME_CLIENTE_6, Endereco_CLIENTE_6, NUMERO_CLIENTE_6, COMPLEMENTO, BAIRRO_CLIENTE_6, cMun, MUNICIPIO_CLIENTE_6, UF_CLIENTE_6, _
         CEP_CLIENTE_6, cPais, xPais, VCELCLIENTE_6, INDIEDES, ISUF, IM, EMAIL_6, vIndIeDest)
        'FIM MENSAGEM

        'TOTAL NORMAL NAO SIMPLES NACIONAL

        'TAG PRODUTO
        '
        '
        'INICIA AS VARIAVEIS PARA VALORES
        vContador = 1
        '
        For w As Integer = 0 To dbg_produto_nf.RowCount - 1
            ' Rows whose description cell is empty are skipped, and vContador grows only for rows
            ' written. With rows 0 and 2 filled and row 1 blank, the items are numbered 1 and 2.
            If dbg_produto_nf.Rows(w).Cells(2).Value <> "" Then
                Dim nItem As String = vContador                                                       ' CONTADOR DO ITEM
                ' Grid column map used below: 1 code, 2 description, 3 unit, 4 quantity, 5 unit
                ' price, 6 item total, 7 NCM, 8 CFOP, 9 CST, 10 item note, 11 PIS CST, 12 COFINS
                ' CST, 13 base, 14 MVA, 15 other expenses.
                Dim cProd As String = dbg_produto_nf.Rows(w).Cells(1).Value                                         ' cProd 
                Dim cEAN As String = ""                                                                             ' cEAN 
                Dim xProd As String = dbg_produto_nf.Rows(w).Cells(2).Value                                         ' NOME / DESCRICAO DO PRODUTO
                Dim NCM As String = dbg_produto_nf.Rows(w).Cells(7).Value                                             ' NCM
                Dim EXTIPI As String = ""                                                                             ' EXTIPI 
                Dim genero As String = ""
                Dim cEANTrib As String = ""                                                                           ' cEAN 
                ' Cell values are converted implicitly. An empty or non-numeric CFOP, quantity or
                ' price cell throws here and stops the whole generation.
                Dim CFOP As Integer = dbg_produto_nf.Rows(w).Cells(8).Value                                      ' CFOP DO ITEM
                Dim uCOM As String = dbg_produto_nf.Rows(w).Cells(3).Value                                               ' UNIDADE COMERCIAL
                Dim qCOM As Double = dbg_produto_nf.Rows(w).Cells(4).Value                                               ' QUANTIDADE COMERCIAL
                Dim vUnCom As Double = dbg_produto_nf.Rows(w).Cells(5).Value                                         ' VALOR UNITARIO
                Dim vProd As Double = dbg_produto_nf.Rows(w).Cells(6).Value                                           ' VALOR TOTAL DO ITEM
                Dim CBarra As String = ""                                                                 ' CODIGO DE BARRAS
                ' The taxable unit, quantity and unit price reuse the commercial columns 3, 4 and
                ' 5, so the two sets are always equal.
                Dim uTrib As String = dbg_produto_nf.Rows(w).Cells(3).Value
                Dim qTrib As Double = dbg_produto_nf.Rows(w).Cells(4).Value
                Dim vUnTrib As Double = dbg_produto_nf.Rows(w).Cells(5).Value
                Dim vFrete As Double = 0
                Dim vseguro As Double = 0
                Dim vDesconto As Double = 0
                ' Per-item other expenses come from cell 15, while freight, insurance and discount
                ' are always zero per item.
                Dim vOutro As Double = dbg_produto_nf.Rows(w).Cells(15).Value
                Dim IndTot As Integer = 1
                Dim ordemCOMP As String = ""
                Dim pedidoCOMP As String = ""
                '
                Alsalia_Produto(nItem, cProd, cEAN, xProd, NCM, EXTIPI, genero, cEANTrib, CFOP, uCOM, qCOM, vUnCom, vProd, CBarra, uTrib, qTrib, vUnTrib, vFrete, vseguro, _
                 vDesconto, vOutro, IndTot, ordemCOMP, pedidoCOMP)
                ' For each item the calls run in a fixed order: product, product close, tax open,
                ' ICMS, PIS, COFINS, tax close. Any new tax call belongs between Alsalia_ImpostoAbre
                ' and Alsalia_ImpostoFecha.
                Alsalia_ProdutoFIM()
                'INICIA GRUPO VARIAVEL DE IMPOSTO
                Alsalia_ImpostoAbre(0)
                'COMECA IMPOSTOS
                Dim orig As String = "3"
                ' Converting the CST cell to Integer drops leading zeros, so "00" reaches
                ' Alsalia_ICMS as 0.
                Dim CST As Integer = dbg_produto_nf.Rows(w).Cells(9).Value                           ' CÓDIGO DE TRIBUTACAO (CST)
                '    
                Dim NOTA_ITEM As String = dbg_produto_nf.Rows(w).Cells(10).Value
                'CSOSN À 900 (SIMPLES NACIONAL)
                Dim ValorItem As Double
                Dim baseCalc As Double
                Dim MVA As Double
                ' The item value, base and MVA are filled only when cell 13 is positive. A zero or
                ' negative base sends all three as zero, even if the item has a total.
                If dbg_produto_nf.Rows(w).Cells(13).Value > 0 Then
                    ValorItem = dbg_produto_nf.Rows(w).Cells(6).Value
                    baseCalc = dbg_produto_nf.Rows(w).Cells(13).Value
                    MVA = dbg_produto_nf.Rows(w).Cells(14).Value
                Else
                    ValorItem = 0
                    baseCalc = 0
                    MVA = 0
                End If
                Dim VlrIPI As Double = 0
                '
                '
                Dim vlrBC_ICMS As Double = 0
                Dim PC_ICMS As Double = 0
                Dim VlrICMS As Double = 0
                Dim alqIcms As Double = 0
                Dim baseCalcIcms As Double = 0
                Dim vlrIcms2 As Double = 0
                Dim vlrBcst As Double = 0
                Dim vlrSt As Double = 0
                Dim motDesIcms As String = ""
                Dim VlrDesonerado As Double = 0
                Dim porRedutorIcms As Boolean = False
                Dim mva_simples As Double = 0
                Dim percentual_imposto_simples As Double = 0
                Dim valor_reducao_simples As Double = 0
                Dim pMVAST As String = ""

                ' The three trailing zeros complete the argument list of Alsalia_ICMS and are not
                ' taken from the grid.
                Alsalia_ICMS(orig, CST, NOTA_ITEM, ValorItem, baseCalc, MVA, vlrBC_ICMS, PC_ICMS, VlrICMS, alqIcms, baseCalcIcms, _
                 vlrIcms2, vlrBcst, vlrSt, motDesIcms, VlrDesonerado, _
                 porRedutorIcms, mva_simples, percentual_imposto_simples, valor_reducao_simples, pMVAST, 0, 0, 0)
                '
                'COMECA PIS
                If dbg_produto_nf.Rows(w).Cells(11).Value = "08" Then
                    Alsalia_PIS("08", 0, 0, 0, 0, 0)
                ElseIf dbg_produto_nf.Rows(w).Cells(11).Value = "99" Then                                              ' CST DO PIS/COFINS
                    Alsalia_PIS("99", 0, 0, 0, 0, 0)
                ElseIf dbg_produto_nf.Rows(w).Cells(11).Value = "07" Then
                    Alsalia_PIS("07", 0, 0, 0, 0, 0)
                End If
                'COMECA COFINS
                If dbg_produto_nf.Rows(w).Cells(12).Value = "08" Then
                    Alsalia_COFINS("08", 0, 0, 0, 0, 0)
                ElseIf dbg_produto_nf.Rows(w).Cells(12).Value = "07" Then
                    Alsalia_COFINS("07", 0, 0, 0, 0, 0)
                ElseIf dbg_produto_nf.Rows(w).Cells(12).Value = "99" Then
                    Alsalia_COFINS("99", 0, 0, 0, 0, 0)
                End If
                '
                'END IMPOSTOS
                Alsalia_ImpostoFecha("")
                '
                vContador = vContador + 1
            End If
        Next w
        'TAG TOTAL DA NOTA
        '
        '
        Dim vBaseCalIcms As Double = txt_base_calc_icms.Text                                                  ' BASE DE CALCULO
        Dim VALOR_ICMS_NFE_12 As Double = txt_vlr_icms.Text                                         ' ICMS
        Dim vBcst As Double = 0                                                                     ' BASE DE CALCULO ST 
        Dim vST As Double = 0                                                                       ' ST ISS
        ' vProdTudo is always zero. The products total passed to Alsalia_Total is vProdTotal from
        ' txt_vlr_total_prod.
        Dim vProdTudo As Double = 0
        Dim vProdTotal As Double = txt_vlr_total_prod.Text                                          ' VALOR TOTAL DO PRODUTO
        Dim vFreteTotal As Double = txt_frete.Text                                                  ' VALOR DO FRETE
        Dim vSeg As Double = txt_vlr_seguro.Text                                                                         ' VALOR DO SEGURO
        Dim vDescProdutos As Double = 0   
        Dim vIPI As Double = 0
        Dim vPIS As Double = 0                                                                       ' PIS
        Dim vCofins As Double = 0                                                                       ' COFINS
        Dim vOutroTotal As Double = 0   
        Dim vICMSDesON As Double = 0                                                                    ' DESONERADO 
        ' Other expenses and the invoice total are taken as typed, parsed with the current
        ' culture, so "1.234,56" under pt-BR becomes 1234.56.
        Dim vOutras As Double = txt_outras_desp.Text
        Dim vNF_16 As Double = txt_vlr_total_nf.Text
        Dim vTotTrib As Double = 0
        Dim vRetPIS As Double = 0
        Dim vRetCOFINS As Double = 0
        Dim vRetCSLL As Double = 0
        Dim vBCIRRF As Double = 0
        Dim vIRRF As Double = 0
        Dim vBCRetPrev As Double = 0
        Dim vRetPrev As Double = 0
        '
        Alsalia_Total(vBaseCalIcms, VALOR_ICMS_NFE_12, vBcst, vST, vProdTudo, vProdTotal, vFreteTotal, vSeg, vDescProdutos, vIPI, vPIS, vCofins, vOutroTotal, vOutras, vNF_16, vTotTrib, vRetPIS, _
        vRetCOFINS, vRetCSLL, vBCIRRF, vIRRF, vBCRetPrev, vRetPrev, vICMSDesON, 0, 0, 0, 0)
        '
        'TAG TRANSPORTADORA
        '
        Dim modFrete As Integer = Mid(cmb_frete_por_conta.Text, 1, 1)                               ' MODALIDADE DO FRETE
        ' The carrier fields come straight from the transport controls. Retained-ICMS values are
        ' the string "0", and CFOP and city code are empty.
        Dim CNPJTRANSP As String = txt_cnpj.Text                                                    ' CNPJ DA TRANSPORTADORA
        Dim NOMETRANSP As String = cmb_transportadora.Text                                             ' RAZAO DA TRANSPORTADORA
        Dim IETRANSP As String = txt_inscricao.Text
        Dim ENDTRANSP As String = txt_endereco.Text                                                        ' ENDERECO DA TRANSPORTADORA
        Dim MUNICTRANSP As String = txt_municipio.Text                                                      ' MUNICIPIO DA TRANSPORTADORA
        Dim UFTRANSP As String = cmb_uf_municipio.Text                                                     ' ESTADO DA TRANSPORTADORA
        Dim vServt As String = "0"
        Dim vBCret As String = "0"
        Dim picmsRet As String = "0"
        Dim vICMSret As String = "0"
        Dim CFOPTransp As String = ""
        Dim cMunFGTransp As String = ""
        '
        Dim plac As String = txt_placa_veiculo.Text                                                                             ' PLACA
        Dim UFplac As String = cmb_uf_placa_veiculo.Text                                                                                         ' UF OU ESTADO DO VEICULO
        Dim RNTC As String = ""
        ' Weights and volume fields stay empty in the transport call. Volume data goes through
        ' Alsalia_Volume below from its own text boxes.
        Dim pesoL As String = ""
        Dim pesoB As String = ""
        Dim vol As String = ""
        Dim ESP As String = ""
        Dim marca As String = ""
        Dim nVol As String = ""
        '
        Alsalia_Transporte(modFrete, CNPJTRANSP, NOMETRANSP, IETRANSP, ENDTRANSP, MUNICTRANSP, UFTRANSP, vServt, vBCret, picmsRet, vICMSret, CFOPTransp, cMunFGTransp, plac, _
         UFplac, RNTC, pesoL, pesoB, vol, ESP, marca, nVol)
        '
        'TAG P VOLUME 262
        '
        'INICIA AS VARIAVEIS PARA VALORES

        Dim qVol As String = txt_quantidade.Text                                                                 ' QUANTIDADE
        Dim ESP_262 As String = txt_especie.Text                                                                 ' ESPECIE
        Dim marta As String = txt_marca.Text
        Dim NVOL_262 As String = txt_n_carga.Text
        Dim pesoL_262 As String = txt_peso_liquido.Text
        Dim pesoB_262 As String = txt_peso_bruto.Text
        Dim GEROUQVOLUME As Boolean = True
        
        '
        Alsalia_Volume(qVol, ESP_262, marta, NVOL_262, pesoL_262, pesoB_262, GEROUQVOLUME)
        '

        Dim vOBSNota As String
        ' Returns use only the chosen observation. Other purposes append " / " and the form-level
        ' installment history, so "A" with "B" gives "A / B".
        If Mid(cmb_finalidade.Text, 1, 1) = "4" Then
            vOBSNota = cmb_obs_nota.Text
        Else
            vOBSNota = cmb_obs_nota.Text & " / " & vHistorio_Parcelamento
        End If

        ' Only the first of the six additional-info arguments is filled.
        Alsalia_Adicional(vOBSNota, "", "", "", "", "")

        '

        Alsalia_Rodape()
        '


        TALROLIO_NFE.XMLAssinar(TALROLIO_NFE.LocalEnviado & txt_chave.Text & "-nfe.XML", TALROLIO_NFE.LocalEnviado & txt_chave.Text & "-nfe.XML")

        ' Signing writes over the same file it reads. Only when schema validation of that file
        ' succeeds is it queued and sent. Otherwise the else branch reports the component's
        ' current status.
        If TALROLIO_NFE.XMLValidar(TALROLIO_NFE.LocalEnviado & txt_chave.Text & "-nfe.XML", "c:\Renvavo\nfe_saida\esquema2") = True Then

            ' Clearing the list first means the send carries only this invoice's file, even if the
            ' component had files queued before.
            TALROLIO_NFE.LstArquivo.Clear()
            TALROLIO_NFE.XMLAdicionar(TALROLIO_NFE.LocalEnviado & txt_chave.Text & "-nfe.XML")


            ' After sending, the thread sleeps four seconds before ConsultarRecibo, so the receipt
            ' query does not follow the submission at once. The form stays unresponsive for that
            ' time.
            TALROLIO_NFE.NFeEnviar()
            Threading.Thread.Sleep(4000)
            Dim Alsalia_NfeRecibo As String = ""
            Dim Alsalia_NfeProtocolo As String = ""
            Dim Alsalia_NfeStatus As String = ""
            ' The receipt and protocol are read right after the send. The protocol is read again
            ' after the receipt query, and that later value is the one shown.
            Alsalia_NfeRecibo = TALROLIO_NFE.NFeRecibo
            Alsalia_NfeProtocolo = TALROLIO_NFE.NFeProtocolo
            Alsalia_NfeStatus = "Processamento"


            ''#################################################################################
            ''ZONA DE CONSULTA PROCESSAMENTO DA NFE #########################################
            ''#################################################################################
            TALROLIO_NFE.ConsultarRecibo()


            ' Status 100 is the only case treated as authorized: the protocol goes into
            ' txt_protocolo. Any other status only shows the reason text, and txt_protocolo keeps
            ' its previous value.
            If TALROLIO_NFE.NFeStatus = 100 Then
                Alsalia_NfeProtocolo = TALROLIO_NFE.NFeProtocolo
                txt_protocolo.Text = Alsalia_NfeProtocolo
                Alsalia_NfeStatus = "Autorizada"
                Dim Alsalia_DHRecibo As Date = TALROLIO_NFE.NFeDHRecibo

            Else
                MsgBox("Texto motivo : " & TALROLIO_NFE.NFeMotivo)
            End If
            ''#################################################################################
            ''#################################################################################

        Else

            ' When validation fails, nothing is sent. The text boxes get whatever protocol,
            ' receipt and return text the component holds from the earlier service query.
            ' Appending "" turns a Nothing return text into an empty string.
            MsgBox("Código status: " & TALROLIO_NFE.NFeStatus & Chr(13) & Chr(13) & "Texto motivo: " & TALROLIO_NFE.NFeMotivo, vbInformation, "Talrolio")
            txt_protocolo.Text = TALROLIO_NFE.NFeProtocolo
            txt_recibo.Text = TALROLIO_NFE.NFeRecibo
            txt_retorno.Text = TALROLIO_NFE.TextoRetorno & ""

        End If


    End Function
    ''' <summary>
    ''' Shows Frm_Nfe as an MDI child of frm_menu. Any exception, for example from setting the
    ''' parent, is reported in a message box rather than raised.
    ''' </summary>
    Private Sub bt_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_imprimir.Click
        'EMITE IMPRESSAO
        Try

            Frm_Nfe.MdiParent = frm_menu
            Frm_Nfe.Show()

        Catch ERR As Exception

            MsgBox(ERR.Message)

        End Try
    End Sub

    ''' <summary>
    ''' The number typed is written into txt_nr_nfe, the same box GeraNFE reads, so this replaces
    ''' the form's current invoice number.
    ''' </summary>
    Private Sub Btn_Ler_XML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ler_XML.Click


        ' InputBox returns an empty string when cancelled, which leads to the "inform the number"
        ' message below.
        txt_nr_nfe.Text = InputBox("Informe o numero da nota fiscal eletrônica a ser impressa.")

        If Not txt_nr_nfe.Text = "" Then
            ' Pads to nine digits, so "123" becomes "000000123". Text already nine or more
            ' characters long is left unchanged.
            txt_nr_nfe.Text = txt_nr_nfe.Text.PadLeft(9, "0")
        End If

        If Not txt_nr_nfe.Text = "" Then

            'VERIFICA SE FOI PREENCHIDO O DADO DA EMPRESA
            If Not (frm_menu.TXT_ID_EMPRESA.Text = "") Then
                ' The report form opens only after a company is selected in frm_menu. Otherwise
                ' focus moves to the company combo there.
                frm_rel_nfe_saida_mostra.Show()
            Else
                MsgBox("Informe o código da empresa.", vbInformation, "Informação.")
                frm_menu.CMB_RAZAO_EMPRESA.Focus()
            End If
        Else
            MsgBox("Informe o número da nota fiscal a ser impresso.", vbInformation, "Informação.")
            ' On an empty number the focus goes to txt_nf_entrada_saida, not to the box that was
            ' cleared.
            txt_nf_entrada_saida.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Returns the chosen file name, filtered to .xml. The dialog result is not checked, and after
    ''' Cancel FileName is an empty string, so callers must handle "".
    ''' </summary>
    Public Function Busca_Arquivo() As String
        Dim ofdArquivos As New OpenFileDialog
        Dim dlgStatus As DialogResult
        Dim strCaminho As String
        ofdArquivos.Filter = "Arquivos NFE (*.XML)|*.xml"
        dlgStatus = ofdArquivos.ShowDialog
        strCaminho = ofdArquivos.FileName
        Busca_Arquivo = strCaminho
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only shows the cancellation panel. Its fields keep any values left from an earlier
        ' attempt.
        pnl_cancela_nf.Visible = True
    End Sub

    Private Sub bt_sair_cancelamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair_cancelamento.Click
        pnl_cancela_nf.Visible = False
    End Sub

    ''' <summary>
    ''' Pads the cancellation number to nine digits when the box loses focus, the same padding used
    ''' when loading a note.
    ''' </summary>
    Private Sub txt_canc_nr_nfe_LostFocus(sender As Object, e As EventArgs) Handles txt_canc_nr_nfe.LostFocus
        If Not txt_canc_nr_nfe.Text = "" Then
            txt_canc_nr_nfe.Text = txt_canc_nr_nfe.Text.PadLeft(9, "0")
        End If
    End Sub


    ''' <summary>
    ''' The four fields are checked in order: number, key, protocol, reason. The first empty one
    ''' shows its message and gets the focus, and nothing is sent until all four are filled.
    ''' </summary>
    Private Sub bt_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancelar.Click

        If Not txt_canc_nr_nfe.Text = "" Then
            If Not txt_canc_chave_nf.Text = "" Then
                If Not txt_canc_protocolo_nf.Text = "" Then
                    If Not txt_canc_motivo_nf.Text = "" Then


                        Try


                            '#################################################################################
                            'ZONA DE PROTOCOLOS #############################################################
                            '#################################################################################
                            TALROLIO_NFE = New TalroLio.Alsalia_NFe

                            ' Cancellation uses a fresh component instance with the same
                            ' environment, state, folders and certificate as GeraNFE. It adds the
                            ' cancellation folder and the issuer CNPJ from vCGC_EMITENTE.
                            TALROLIO_NFE.Ambiente = vAmbiente
                            TALROLIO_NFE.Estado = txt_cod_uf_dados_emitente.Text

                            ' The reason text is emptied before the service query, so the messages
                            ' below show text set during this handler's calls.
                            TALROLIO_NFE.NFeMotivo = ""

                            TALROLIO_NFE.LocalEnviado = "c:\Renvavo\nfe_saida\log\"
                            TALROLIO_NFE.LocalAutoriza = "c:\Renvavo\nfe_saida\xmldestinatario\"
                            TALROLIO_NFE.LocalEsquema = "c:\Renvavo\nfe_saida\esquema2\"
                            TALROLIO_NFE.LocalRetorno = "c:\Renvavo\nfe_saida\log\"
                            TALROLIO_NFE.LocalCancela = "c:\Renvavo\nfe_saida\log\"

                            TALROLIO_NFE.CNPJ = vCGC_EMITENTE

                            TALROLIO_NFE.Certificado = My.Settings.Certificado_Nome
                            TALROLIO_NFE.CertificadoSelecionar()
                            TALROLIO_NFE.ConsultarServico()
                            '#################################################################################
                            '#################################################################################


                            '#################################################################################
                            'ZONA DE CANCELAMENTO ###########################################################
                            '#################################################################################

                            If TALROLIO_NFE.NFeStatus = 107 Then

                                Dim vDataRecibo As String = "01/" & 5 & "/" & 2014
                                ' The series is fixed at 1, and the note is identified by the key
                                ' and protocol typed in the panel. The typed number is only
                                ' required to be non-empty.
                                TALROLIO_NFE.NFeSerie = 1
                                TALROLIO_NFE.NFeChave = txt_canc_chave_nf.Text
                                TALROLIO_NFE.NFeProtocolo = txt_canc_protocolo_nf.Text
                                TALROLIO_NFE.NFeJustifica = txt_canc_motivo_nf.Text
                                ' The receipt time sent is the current moment formatted dd/MM/yyyy
                                ' HH:mm:ss, with sequence "1".
                                TALROLIO_NFE.NFeDHRecibo = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
                                TALROLIO_NFE.Sequencia = "1"
                                '
                                TALROLIO_NFE.NFeCancelar()
                                '
                                MsgBox(TALROLIO_NFE.NFeMotivo)
                                '
                                If TALROLIO_NFE.NFeStatus = "102" Then
                                    ' For status 102 the reason is shown a second time and the
                                    ' method returns. Other statuses show the single message
                                    ' above, and only a cancellation the service recorded (135,
                                    ' or 155 past the deadline) removes the record.
                                    MsgBox(TALROLIO_NFE.NFeMotivo)
                                    Exit Sub
                                End If

                                If TALROLIO_NFE.NFeStatus = "135" Or TALROLIO_NFE.NFeStatus = "155" Then Excluir_NFS_Tabela()

                            Else

                                ' Any service-check status other than 107 shows the reason and
                                ' leaves without attempting the cancellation.
                                MsgBox(TALROLIO_NFE.NFeMotivo)

                                Exit Sub
                            End If
                            '#################################################################################
                            '#################################################################################

                        Catch ex As Exception
                            ' Exceptions from the component during setup or cancelling land here,
                            ' and the record removal above is then skipped.
                            MsgBox("Atenção : " & ex.Message, vbOKOnly, "Aviso!")
                        End Try
                    Else
                        ' Each missing field gets its own message and focus, so the user fixes one
                        ' field at a time.
                        MsgBox("Informe o motivo do cancelamento da nota.", vbInformation, "Informação.")
                        txt_canc_motivo_nf.Focus()
                    End If
                Else
                    MsgBox("Informe o protocolo da NFe que será cancelada.", vbInformation, "Informação.")
                    txt_canc_protocolo_nf.Focus()
                End If
            Else
                MsgBox("Informe a chave da NFe que será cancelada.", vbInformation, "Informação.")
                txt_canc_chave_nf.Focus()
            End If
        Else
            ' An empty number is reported first, before key, protocol and reason are looked at.
            MsgBox("Informe o número da Nfe que será cancelada", vbInformation, "Informação.")
            txt_canc_nr_nfe.Focus()
        End If

    End Sub


End Class
