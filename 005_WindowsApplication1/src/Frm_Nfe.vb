' A Windows form that drives one NFe object through the electronic invoice workflow. Most buttons
' pass a picked file, a typed value or fixed test data to one of its methods and show the returned
' text in Txt_Retorno. Replies that carry several fields separated by "#" are split and printed
' one per line. Generating an invoice XML runs in a fixed order: configure the environments, fill
' the shared NFE structure (identification, issuer, customer, ten sample items, totals and
' installments), build the access key from those fields, and write a file named after that key.
Imports SyroVo
Imports Microsoft.Win32
Imports TalroLio
Imports System

Public Class Frm_Nfe
    ''' <summary>
    ''' Every button handler calls this one NFe instance, which is created together with the form.
    ''' </summary>
    Dim NF As New NFe
    ''' <summary>
    ''' Numeric code used in the access key. Zero means none has been chosen yet; NFe_Carrega_Dados
    ''' fills it once and reuses it on every later generation from this form.
    ''' </summary>
    Dim CDNF As Long
    ''' <summary>
    ''' Rates are in percent and apply to each sample item. A zero rate also forces the matching tax
    ''' base to zero, as happens here for PIS and COFINS.
    ''' </summary>
    Dim Aliq_PIS As Decimal = 0
    Dim Aliq_Cofins As Decimal = 0
    Dim Aliq_ICMS As Decimal = 18
    Dim Aliq_IPI As Decimal = 5

    Private Sub Btn_Nfe_status_Click(sender As Object, e As EventArgs) Handles Btn_Nfe_status.Click
        Dim Retorno As String
        Dim vetorLinha() As String

        ' The status reply packs its fields separated by "#". The box is cleared first, then each
        ' piece is shown on its own line.
        Retorno = NF.NfeStatusServico
        vetorLinha = Retorno.Split("#")

        Txt_Retorno.Clear()
        For Each linha As String In vetorLinha
            Txt_Retorno.Text &= linha & vbNewLine
        Next
    End Sub

    Private Sub Btn_Nfe_ConsCadastro_Click(sender As Object, e As EventArgs) Handles Btn_Nfe_ConsCadastro.Click
        Dim Retorno As String
        Dim vetorLinha() As String

        ' The reply is appended without clearing Txt_Retorno, so repeated clicks accumulate
        ' output.
        Retorno = NF.NfeConsultaCadastro("SP", vCGC_EMITENTE)
        vetorLinha = Retorno.Split("#")
        For Each l As String In vetorLinha
            Txt_Retorno.Text &= l & vbNewLine
        Next
    End Sub

    Private Sub Btn_GerarChave_Click(sender As Object, e As EventArgs) Handles Btn_GerarChave.Click
        ' The arguments follow the same order as the key built in Btn_GerarXML_Click: UF code,
        ' emission date, CNPJ, model, series, number, emission type and numeric code.
        Txt_Retorno.Text = NF.ChaveAcessoNFe(35, "2011-08-04", "11222333000181", 55, 1, 4755, 1, "68111622")
    End Sub

    Private Sub BTN_Assinar_Click(sender As Object, e As EventArgs) Handles BTN_Assinar.Click
        ' The chosen XML is signed at its infNFe element.
        Txt_Retorno.Text = NF.AssinarArquivoXML(Busca_Arquivo(), "infNFe")
    End Sub

    Private Sub Btn_Validar_Click(sender As Object, e As EventArgs) Handles Btn_Validar.Click
        ' The invoice file is checked against nfe_v2.00.xsd. Btn_valdprot_Click uses the protocol
        ' schema instead.
        Txt_Retorno.Text = NF.ValidarArquivoXML(Busca_Arquivo(), "nfe_v2.00.xsd")
    End Sub

    Private Sub Btn_GerarLoteNFE_Click(sender As Object, e As EventArgs) Handles Btn_GerarLoteNFE.Click
        ' InputBox returns a string. Cancel or non-numeric text leaves the handler before any lot
        ' is built.
        Dim nLote As Integer
        If Not Integer.TryParse(InputBox("Numero do Lote"), nLote) Then Exit Sub
        Txt_Retorno.Text = NF.NFeGerar_Lote(nLote, Busca_Arquivo())
    End Sub

    Private Sub Btn_Enviar_Click(sender As Object, e As EventArgs) Handles Btn_Enviar.Click
        ' The chosen lot file is sent and the returned text is shown unchanged.
        Txt_Retorno.Text = NF.NfeEnviarLote(Busca_Arquivo())
    End Sub

    Private Sub Btn_Nfe_ConsulProc_Click(sender As Object, e As EventArgs) Handles Btn_Nfe_ConsulProc.Click
        ' The receipt typed by the user is used to ask for the lot's processing result, which is
        ' split on "#" like the status reply.
        Dim Recibo As String = Txt_Recibo.Text
        Dim Ret As String = NF.NFeRetRecepcao(Recibo)
        Dim vetorLinha() As String = Ret.Split("#")
        Txt_Retorno.Clear()
        For Each linha As String In vetorLinha
            Txt_Retorno.Text &= linha & vbNewLine
        Next
    End Sub

    Private Sub Btn_Nfe_ConsulNfe_Click(sender As Object, e As EventArgs) Handles Btn_Nfe_ConsulNfe.Click
        ' The key is a fixed literal, so this button always queries the same invoice. Its output
        ' is appended like the cadastro query.
        Dim Chave As String = "35110611222333000181550010000047301712270202"
        Dim Ret As String = NF.NfeConsultaNFE(Chave)
        Dim vetorLinha() As String = Ret.Split("#")
        For Each linha As String In vetorLinha
            Txt_Retorno.Text &= linha & vbNewLine
        Next
    End Sub

    Private Sub Btn_Protocolar_Click(sender As Object, e As EventArgs) Handles Btn_Protocolar.Click
        ' The key typed in Txt_Chave is passed as is, with no length or digit check.
        Txt_Retorno.Text = NF.NfeDistribuicao(Txt_Chave.Text)
    End Sub

    Private Sub Btn_valdprot_Click(sender As Object, e As EventArgs) Handles Btn_valdprot.Click
        ' Same validation as Btn_Validar_Click, but against the schema for a protocol file.
        Txt_Retorno.Text = NF.ValidarArquivoXML(Busca_Arquivo(), "procNFe_v2.00.xsd")
    End Sub

    Private Sub BTN_SelCert_Click(sender As Object, e As EventArgs) Handles BTN_SelCert.Click
        Txt_Retorno.Text = NF.Selecionar_Certificado
    End Sub

    Private Sub Btn_NFe_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_NFe_Cancel.Click
        ' Show opens the form without blocking, so this form stays usable.
        Frm_Nfe_Cancel.Show()
    End Sub

    Private Sub Btn_Inut_Click(sender As Object, e As EventArgs) Handles Btn_Inut.Click
        Frm_NFe_Inuti.Show()
    End Sub

    Private Sub Ambiente()
        Dim r As RegistryKey
        ' CreateSubKey opens the HKCU "nfe" key for writing, creating it when it does not exist.
        r = Registry.CurrentUser.CreateSubKey("nfe")

        ' Six endpoint values are stored under HKCU\nfe, one per web service name.
        r.SetValue("NfeCancelamento", "https://hom.nfe.fazenda.gov.br/SCAN/NfeCancelamento2/NfeCancelamento2.asmx")
        r.SetValue("NfeConsultaProtocolo", "https://hom.nfe.fazenda.gov.br/SCAN/NfeConsulta2/NfeConsulta2.asmx")
        r.SetValue("NfeInutilizacao", "https://hom.nfe.fazenda.gov.br/SCAN/NfeInutilizacao2/NfeInutilizacao2.asmx")
        r.SetValue("NfeRecepcao", "https://hom.nfe.fazenda.gov.br/SCAN/NfeRecepcao2/NfeRecepcao2.asmx")
        r.SetValue("NfeRetRecepcao", "https://hom.nfe.fazenda.gov.br/SCAN/NfeRetRecepcao2/NfeRetRecepcao2.asmx")
        r.SetValue("NfeStatusServico", "https://hom.nfe.fazenda.gov.br/SCAN/NfeStatusServico2/NfeStatusServico2.asmx")
        ' The key is still open when it is handed to Nfe_Servidor_Sefaz, and it is closed only
        ' after that call returns.
        Nfe_Servidor_Sefaz(r)
        r.Close()
    End Sub

    Private Sub NFe_Scan_Click(sender As Object, e As EventArgs) Handles NFe_Scan.Click
        ''Ambiente SCAN HOMOLOGAÇAÕ

        Ambiente()
    End Sub

    Private Sub Btn_Ler_XML_Click(sender As Object, e As EventArgs) Handles Btn_Ler_XML.Click
        Try
            ' The preview flag comes from Check_Preview and the printer is named explicitly. Any
            ' exception is shown as a message instead of escaping the handler.
            NF.Danfe(Busca_Arquivo(), Check_Preview.Checked, "Bullzip PDF Printer")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Versao_Click(sender As Object, e As EventArgs) Handles Btn_Versao.Click
        MsgBox(NF.Versao())
    End Sub

    Private Sub Frm_Nfe_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Teste de NFE  Vs 28"
    End Sub

    Private Sub Btn_RegWin_Click(sender As Object, e As EventArgs) Handles Btn_RegWin.Click
        Frm_RegWin.Show()
    End Sub

    Private Sub Btn_CCE_Click(sender As Object, e As EventArgs) Handles Btn_CCE.Click

    End Sub

    Private Sub Btn_Nfe_Evento_Click(sender As Object, e As EventArgs) Handles Btn_Nfe_Evento.Click

    End Sub

    Private Sub Btn_NFe_Cons_Dest_Click(sender As Object, e As EventArgs) Handles Btn_NFe_Cons_Dest.Click

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Fixed test arguments. The result is shown without further processing.
        Txt_Retorno.Text = NF.ChaveAcessoNFe_Contingencia(35, 5, "11222333000181", 1525.22, True, True, 31)
    End Sub

#Region "Prc Nfe"

    Private Sub Btn_GerarXML_Click(sender As Object, e As EventArgs) Handles Btn_GerarXML.Click
        Try
            ' The environment setup runs before the data is loaded. Any exception from these
            ' steps, including the one rethrown by NFe_Carrega_Dados, ends up in the message box
            ' below.
            Nfe_Config_Ambientes_v2()

            NFe_Carrega_Dados()
            ' The key is built from fields that NFe_Carrega_Dados just set, cdNF and dtEmi among
            ' them, so it must run after that call. The "NFe" prefix forms the ID that is used as
            ' the file name.
            NFE.IDE.ID_Chave = "NFe" & NF.ChaveAcessoNFe(NFE.IDE.cdUF, NFE.IDE.dtEmi, NFE.Emit.CNPJ, NFE.IDE.mode, NFE.IDE.Serie, NFE.IDE.nunNF, NFE.IDE.tpEmis, NFE.IDE.cdNF)
            ' The file is written to nfe\arquivos under the application folder, named after
            ' ID_Chave plus ".xml".
            Dim GeraNfe As New Class_Nfe_XML(Application.StartupPath & "\nfe\arquivos\" & NFE.IDE.ID_Chave & ".xml")
            GeraNfe.GeraNFe()
            ' Removing the "NFe" prefix leaves the bare access key as the stored number.
            NFE.IDE.numero_nfe_gerado = Replace(NFE.IDE.ID_Chave, "NFe", "")
        Catch e1 As Exception
            MsgBox(e1.Message)
        End Try
    End Sub

    Private Sub NFe_Carrega_Dados()
        Try

            ' The identification defaults are loaded first, so the assignments that follow
            ' override them; FinNfe is set to Normal again here.
            NFe_Carrega_Identificacao()
            NFE.IDE.FinNfe = type_NFE_Finalidade.Normal

            NFE.IDE.TPNF = Type_NotaFES.Saida
            NFE.IDE.natOp = "venda" & Chr(34)
            NFE.IDE.CFOP = "5.101" & Chr(34)
            NFE.IDE.cdfpg = 0

            NFE.IDE.nunNF = 1
            ' The random code is drawn only while CDNF is zero, so keys built later by this form
            ' share the same code.
            If CDNF = 0 Then CDNF = Aleatorio(1, 99999999)
            NFE.IDE.cdNF = CDNF
            ' The yyyy-MM-dd string is also the date format passed to ChaveAcessoNFe.
            NFE.IDE.dtEmi = Now.ToString("yyyy-MM-dd")
            NFE.IDE.dtSaiEnt = Now.ToString("yyyy-MM-dd")
            NFE.IDE.Ped_cliente = Chr(34)

            NFE.IDE.NFref = ""

            Nfe_Carrega_Emitente()
            NFe_Carrega_cliente_completo(0, True)


            ' Transport data is fixed test data: one volume with 100 as both net and gross weight.
            NFE.Tranp.QtdVol = 1
            NFE.Tranp.xEspecie = "Volumes" & Chr(34)
            NFE.Tranp.xMarca = Chr(34)
            NFE.Tranp.xVolume = ""
            NFE.Tranp.PesLiq = 100
            NFE.Tranp.PesBrt = 100

            Dim TP_Pro_nfe As Tppro
            Dim ItensAux As TP_Produto
            Dim vlFrete_Item, vlSeguro_Item, vlOutDesp_Item As Decimal
            Dim vlProduto_tot As Decimal
            Dim i As Integer, qtd_itens As Integer = 10


            vlFrete_Item = 0
            vlSeguro_Item = 0
            vlOutDesp_Item = 0

            vlProduto_tot = 0
            ' The item list is replaced on each run, so generating again does not pile up items
            ' from earlier runs.
            NFE.Det = New List(Of TP_Produto)
            ItensAux = New TP_Produto
            ' Ten identical test items are built. Each has 10 units at 10, with dvlTotProd set
            ' directly to 100.
            For i = 1 To qtd_itens
                ItensAux.ID = i
                ItensAux.TP_Pro = TP_Pro_nfe.PA
                ItensAux.Codpro_Interno = i
                ItensAux.cProd = "codigo " & i
                ItensAux.cEAN = ""
                ItensAux.xProd = "Produto " & i
                ItensAux.cdNCM = OnlyNumeros(999999999)
                ItensAux.CFOP = 5101
                ItensAux.uCOM = "PC"
                ItensAux.dqtdCom = 10
                ItensAux.dvlUnCom = 10
                ItensAux.dvlTotProd = 100
                ItensAux.cEANTrib = ""
                ItensAux.uTrib = ItensAux.uCOM
                ItensAux.dqtdTrib = ItensAux.dqtdCom
                ItensAux.dvlUnTrib = ItensAux.dvlUnCom

                ItensAux.vlFrete = vlFrete_Item
                ItensAux.vlSeguro = vlSeguro_Item
                ItensAux.vlOutDesp = vlOutDesp_Item
                ItensAux.VlDescSuf = 0
                ItensAux.idTot = 1
                ItensAux.infAdProd = ""


                ' With Aliq_IPI at 5, the base is 100 and FormatNumber rounds 100 × 0.05 to 5.00.
                ' With a zero rate, both the base and the value become 0.
                ItensAux.IPI_VlBC = IIf(Aliq_IPI > 0, ItensAux.dvlTotProd, 0)
                ItensAux.IPI_Aliq = Aliq_IPI
                ItensAux.IPI_Vlr = FormatNumber(ItensAux.dvlTotProd * (Aliq_IPI / 100), 2)

                ItensAux.IdOrig = Type_nfe_IdOrige.Nacional
                ItensAux.Icms_CST = "00" & Chr(34)

                ' The ICMS base adds freight, insurance and other expenses to the product value:
                ' 100 + 0 + 0 + 0 = 100. At 18%, the ICMS value is 100 × 0.18 = 18.
                ItensAux.Icms_VlBC = IIf(Aliq_ICMS > 0, ItensAux.dvlTotProd + vlFrete_Item + vlSeguro_Item + vlOutDesp_Item, 0)
                ItensAux.Icms_Aliq = Aliq_ICMS
                ItensAux.Icms_modBC = Type_NFE_ModBC.Vlr_Oper
                ItensAux.Icms_Vlr = ItensAux.Icms_VlBC * (ItensAux.Icms_Aliq * 0.01)
                ItensAux.modBCST = Type_NFE_ModBCST.Pauta_Vlr

                ItensAux.pCredIcmsSN = 0
                ItensAux.vCredIcmsSN = ItensAux.dvlTotProd * (ItensAux.pCredIcmsSN * 0.01)
                ItensAux.pICMSST = 0

                ItensAux.modBCST = Type_NFE_ModBCST.Pauta_Vlr
                ItensAux.pCredIcmsSN = 0

                ItensAux.vCredIcmsSN = 0
                ItensAux.modBCST = Type_NFE_ModBCST.Pauta_Vlr

                ItensAux.PIS_CST = "01"
                ' Because Aliq_PIS and Aliq_Cofins are 0, both bases become 0.00 and so do both
                ' values.
                ItensAux.PIS_VBC = FormatNumber(IIf(Aliq_PIS > 0, ItensAux.dvlTotProd + vlFrete_Item + vlSeguro_Item + vlOutDesp_Item, 0), 2)
                ItensAux.PIS_Aliq = Aliq_PIS
                ItensAux.PIS_VLr = FormatNumber(ItensAux.PIS_VBC * (ItensAux.PIS_Aliq * 0.01), 2)
                ItensAux.COFINS_CST = "01"
                ItensAux.COFINS_VBC = FormatNumber(IIf(Aliq_Cofins > 0, ItensAux.dvlTotProd + vlFrete_Item + vlSeguro_Item + vlOutDesp_Item, 0), 2)
                ItensAux.COFINS_pCOFINS = Aliq_Cofins
                ItensAux.COFINS_vCOFINS = FormatNumber(ItensAux.COFINS_VBC * (ItensAux.COFINS_pCOFINS * 0.01), 2)
                ItensAux.COFINS_valiqProd = "0.00"
                ItensAux.ISSQN_vBC = 0
                ItensAux.ISSQN_vAliq = 0
                ItensAux.ISSQN_vISSQN = 0
                ItensAux.ISSQN_cMunFG = ""
                ItensAux.ISSQN_cListServ = ""
                ItensAux.ISSQN_cSitTrib = ""


                ' For the complementary and credit purposes, quantities, unit values, ICMS base
                ' and product total are zeroed. Only the ICMS-ST case also zeroes the ICMS value.
                If NFE.IDE.FinNfe = type_NFE_Finalidade.Complementar_ICMS Then
                    ItensAux.dqtdCom = 0
                    ItensAux.dqtdTrib = 0
                    ItensAux.dvlUnCom = 0
                    ItensAux.dvlUnTrib = 0
                    ItensAux.Icms_VlBC = 0
                    ItensAux.dvlTotProd = 0
                ElseIf NFE.IDE.FinNfe = type_NFE_Finalidade.Complementar_ICMSST Then
                    ItensAux.dqtdCom = 0
                    ItensAux.dqtdTrib = 0
                    ItensAux.dvlUnCom = 0
                    ItensAux.dvlUnTrib = 0
                    ItensAux.Icms_VlBC = 0
                    ItensAux.Icms_Vlr = 0
                    ItensAux.dvlTotProd = 0
                ElseIf NFE.IDE.FinNfe = type_NFE_Finalidade.Complementar_IPI Then
                    ItensAux.dqtdCom = 0
                    ItensAux.dqtdTrib = 0
                    ItensAux.dvlUnCom = 0
                    ItensAux.dvlUnTrib = 0
                    ItensAux.Icms_VlBC = 0
                    ItensAux.dvlTotProd = 0
                ElseIf NFE.IDE.FinNfe = type_NFE_Finalidade.Credito_ICMS Then
                    ItensAux.dqtdCom = 0
                    ItensAux.dqtdTrib = 0
                    ItensAux.dvlUnCom = 0
                    ItensAux.dvlUnTrib = 0
                    ItensAux.Icms_VlBC = 0
                    ItensAux.dvlTotProd = 0
                End If

                NFE.Det.Add(ItensAux)
            Next
            ' Each total comes from an NFE_SOMA helper over the items just added.
            NFE.Total.VlBCIcms = NFE_SOMA_bc_Icms()
            NFE.Total.VlIcms = NFE_SOMA_Icms()
            NFE.Total.VlBCIcmsST = NFE_SOMA_BC_Icms_ST()
            NFE.Total.vlIcmsST = NFE_SOMA_Icms_ST()

            NFE.Total.vlProd = NFE_SOMA_Produto()
            NFE.Total.vlFrete = NFE_SOMA_Frete()
            NFE.Total.vlSeg = NFE_SOMA_Seguro()
            NFE.Total.vlDesc = NFE_SOMA_Desc()
            NFE.Total.vlII = "0.00"
            NFE.Total.vlIPI = NFE_SOMA_vlr_IPI()
            NFE.Total.VlPis = NFE_Soma_Pis()
            NFE.Total.VlCofins = NFE_Soma_Cofins()
            NFE.Total.vlOutros = NFE_Soma_Outras()

            ' ICMS itself is not added to the invoice total. For example, vlProd 1000 plus vlIPI
            ' 50, with everything else zero, gives a total of 1050.
            NFE.Total.VlTotNF = NFE.Total.vlProd + NFE.Total.vlIcmsST + NFE.Total.vlIPI + NFE.Total.vlOutros - NFE.Total.vlDesc

            ' The specific complementary purposes are reduced to the generic Complementar after
            ' the totals are computed. The ICMS case zeroes the total and leaves no installments;
            ' the IPI case replaces Fat and jumps past the installment loop.
            If NFE.IDE.FinNfe = type_NFE_Finalidade.Complementar_ICMS Then
                NFE.IDE.FinNfe = type_NFE_Finalidade.Complementar
                NFE.Total.VlTotNF = 0
                NFE.Fat.Parcelas = New List(Of TP_Duplicatas)
            Else

                If NFE.IDE.FinNfe = type_NFE_Finalidade.Complementar_ICMSST Then
                    NFE.IDE.FinNfe = type_NFE_Finalidade.Complementar
                ElseIf NFE.IDE.FinNfe = type_NFE_Finalidade.Complementar_IPI Then
                    NFE.IDE.FinNfe = type_NFE_Finalidade.Complementar
                    NFE.Fat = New TP_Fat
                    NFE.Fat.Parcelas = New List(Of TP_Duplicatas)
                    GoTo Fim_Fatura
                End If


                Dim Qtd_cd, c As Integer
                Qtd_cd = 3
                NFE.Fat.Parcelas = New List(Of TP_Duplicatas)
                Dim Fat_Itens As TP_Duplicatas = New TP_Duplicatas
                NFE.Fat.Parcelas = New List(Of TP_Duplicatas)
                ' The total is split into three equal installments that fall due one, two and
                ' three months from now. For example, 1050 gives 350 each, numbered "1/1", "1/2"
                ' and "1/3".
                For c = 1 To Qtd_cd
                    Fat_Itens.ID = c
                    Fat_Itens.snDup = NFE.IDE.nunNF & "/" & c
                    Fat_Itens.dVenc = Now.AddMonths(c)
                    Fat_Itens.vDup = NFE.Total.VlTotNF / Qtd_cd
                    NFE.Fat.Parcelas.Add(Fat_Itens)
                Next
            End If
Fim_Fatura:
            NFE.InfAdd.infAdic = ""
            NFE.InfAdd.InfCPL = Chr(34)

            ' The issuer CNPJ is passed through Limpatexto and then retiraAcentos before output.
            NFE.Emit.CNPJ = Limpatexto(NFE.Emit.CNPJ)
            NFE.Emit.CNPJ = retiraAcentos(NFE.Emit.CNPJ)


            ' In homologation, the customer's name, CNPJ and IE are replaced by a fixed notice and
            ' a fixed CNPJ, whatever NFe_Carrega_cliente_completo loaded.
            If NFE.IDE.tpAmb = Type_Ambiente.Homologacao Then
                NFE.Dest.sRazSoc = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                NFE.Dest.sCNPJ = OnlyNumeros("99.999.999/0001-91")
                NFE.Dest.sIE = ""
            End If
            ' Any country code other than 1058 is treated as abroad. The customer CNPJ is cleared,
            ' and UF, municipality code and municipality name are set to the exterior values.
            If NFE.Dest.Endereco.cPais <> 1058 Then
                NFE.Dest.sCNPJ = ""
                NFE.Dest.Endereco.UF = "EX"
                NFE.Dest.Endereco.cMun = "9999999"
                NFE.Dest.Endereco.sMun = "EXTERIOR"
            End If

            ' A credit note leaves here marked Normal with a zero invoice total.
            If NFE.IDE.FinNfe = type_NFE_Finalidade.Credito_ICMS Then
                NFE.IDE.FinNfe = type_NFE_Finalidade.Normal
                NFE.Total.VlTotNF = 0
            End If
        Catch ex As Exception
            ' bContinuaNfe is cleared before the exception is passed on to the caller.
            bContinuaNfe = False
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sets the fixed identification values: model, series, municipality, print layout,
    ''' homologation environment, normal purpose and normal emission. Callers may overwrite any of
    ''' them afterwards.
    ''' </summary>
    Public Sub NFe_Carrega_Identificacao()
        NFE.IDE.cdUF = 35
        NFE.IDE.mode = 55
        NFE.IDE.Serie = 1
        NFE.IDE.cdMunFG = "3518800"
        NFE.IDE.tpImp = type_NFE_TPimp.Retrato
        NFE.IDE.tpAmb = Type_Ambiente.Homologacao
        NFE.IDE.FinNfe = type_NFE_Finalidade.Normal
        NFE.IDE.tpEmis = type_NFE_TPEmissao.Normal
        NFE.IDE.procEmi = 0
        NFE.IDE.VerProc = "2.00"
        NFE.IDE.NFref = ""
    End Sub

#End Region

    ''' <summary>
    ''' Closes only this form. Other forms opened with Show are left as they are.
    ''' </summary>
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
