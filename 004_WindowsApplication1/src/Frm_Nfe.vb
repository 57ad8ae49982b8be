Imports SyroVo
Imports Microsoft.Win32
Public Class Frm_Nfe
    ''' <summary>
    ''' One NFe object serves every handler on the form, so any state it keeps carries over from one
    ''' button press to the next.
    ''' </summary>
    Dim NF As New SyroVo.NFe
    ''' <summary>
    ''' Numeric code that goes into the access key. It stays zero until the first XML generation,
    ''' which draws a random value. Later generations on the same form instance reuse that value, so
    ''' repeated runs keep the same code.
    ''' </summary>
    Dim CDNF As Long
    ''' <summary>
    ''' Tax rates are percentages read by NFe_Carrega_Dados. A rate of 0 makes that tax's base and
    ''' value zero, because each base is computed with IIf(rate &gt; 0, ..., 0).
    ''' </summary>
    Dim Aliq_PIS As Decimal = 0
    Dim Aliq_Cofins As Decimal = 0
    Dim Aliq_ICMS As Decimal = 18
    Dim Aliq_IPI As Decimal = 5

    Private Sub Btn_Nfe_status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Nfe_status.Click
        ' The status reply is one string with fields separated by "#". Each field becomes its own
        ' line in the text box.
        Dim TxtDeRetorno() As String
        Dim Retorno As String
        Dim Texto As String

        Retorno = NF.NfeStatusServico
        TxtDeRetorno = Retorno.Split("#")

        ' The box is cleared first, so only this reply is shown.
        Txt_Retorno.Clear()
        For Each Texto In TxtDeRetorno
            Txt_Retorno.Text &= Texto & Chr(13) & Chr(10)
        Next

    End Sub

    Private Sub Btn_Nfe_ConsCadastro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Nfe_ConsCadastro.Click
        Dim TxtDeRetorno() As String
        Dim Retorno As String
        Dim Texto As String
        ' The emitter document comes from vCGC_EMITENTE. Because Txt_Retorno is not cleared here,
        ' the result is appended to whatever text the box already holds.
        Retorno = NF.NfeConsultaCadastro("SP", vCGC_EMITENTE)
        TxtDeRetorno = Retorno.Split("#")
        For Each Texto In TxtDeRetorno
            Txt_Retorno.Text &= Texto & Chr(13) & Chr(10)
        Next
    End Sub

    Private Sub Btn_GerarChave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GerarChave.Click
        ' Builds an access key from fixed literal arguments and shows it. Nothing on the form
        ' feeds these values.
        Txt_Retorno.Text = NF.ChaveAcessoNFe(35, "2011-08-04", "72795131000113", 55, 1, 4755, 1, "68111622")
    End Sub

    Private Sub BTN_Assinar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Assinar.Click
        ' Signs the element named "infNFe" in the file path returned by Busca_Arquivo, then shows
        ' the text NF returns.
        Txt_Retorno.Text = NF.AssinarArquivoXML(Busca_Arquivo, "infNFe")
    End Sub

    Private Sub Btn_Validar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Validar.Click
        ' Checks the chosen file against the schema file named "nfe_v2.00.xsd". Btn_valdprot uses
        ' a different schema name for the processed document.
        Txt_Retorno.Text = NF.ValidarArquivoXML(Busca_Arquivo, "nfe_v2.00.xsd")
    End Sub

    Private Sub Btn_GerarLoteNFE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GerarLoteNFE.Click
        Dim Lote As Integer

        ' InputBox returns text that is parsed as an Integer; empty or non-numeric input leaves
        ' the handler without generating a lot.
        If Not Integer.TryParse(InputBox("Numero do Lote", "", ""), Lote) Then Exit Sub
        Txt_Retorno.Text = NF.NFeGerar_Lote(Lote, Busca_Arquivo)
    End Sub

    Private Sub Btn_Enviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Enviar.Click

        ' The form enforces no order between generating, signing, validating, batching and
        ' sending. Each step acts on whatever file Busca_Arquivo returns at that moment.
        Txt_Retorno.Text = NF.NfeEnviarLote(Busca_Arquivo)

    End Sub

    Private Sub Btn_Nfe_ConsulProc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Nfe_ConsulProc.Click
        Dim Recibo As String
        Dim Retorno As String
        Dim Strs() As String
        Dim Str As String

        ' The receipt number is taken as typed, with no trimming or check. The reply is split on
        ' "#" like the other query handlers.
        Recibo = Txt_Recibo.Text

        Retorno = NF.NFeRetRecepcao(Recibo)
        Strs = Retorno.Split("#")

        Txt_Retorno.Clear()
        For Each Str In Strs
            Txt_Retorno.Text &= Str & Chr(13) & Chr(10)
        Next

    End Sub

    Private Sub Btn_Nfe_ConsulNfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Nfe_ConsulNfe.Click
        ' The key being queried is a fixed literal, not the one in Txt_Chave. Output is appended
        ' without clearing the box.
        Dim Chave As String = "35110672795131000113550010000047301712270202"
        Dim Strs() As String
        Dim Retorno As String
        Dim Str As String

        Retorno = NF.NfeConsultaNFE(Chave)
        Strs = Retorno.Split("#")
        For Each Str In Strs
            Txt_Retorno.Text &= Str & Chr(13) & Chr(10)
        Next

    End Sub

    Private Sub Btn_Protocolar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Protocolar.Click
        ' Uses the key typed in Txt_Chave, unlike Btn_Nfe_ConsulNfe.
        Txt_Retorno.Text = NF.NfeDistribuicao(Txt_Chave.Text)
    End Sub

    Private Sub Btn_valdprot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_valdprot.Click
        Txt_Retorno.Text = NF.ValidarArquivoXML(Busca_Arquivo, "procNFe_v2.00.xsd")
    End Sub

    Private Sub BTN_SelCert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SelCert.Click
        ' Shows whatever text Selecionar_Certificado returns. The chosen certificate is kept, if
        ' at all, inside NF.
        Txt_Retorno.Text = NF.Selecionar_Certificado
    End Sub

    Private Sub Btn_NFe_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_NFe_Cancel.Click
        ' Cancellation and number voiding are handled in separate forms, opened through their
        ' default instances.
        Frm_Nfe_Cancel.Show()
    End Sub

    Private Sub Btn_Inut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Inut.Click
        Frm_NFe_Inuti.Show()
    End Sub


    Private Sub Ambiente()

        ' CreateSubKey opens the "nfe" key under the current user for writing, creating it when
        ' it does not exist.
        Dim Reg As RegistryKey = Registry.CurrentUser.CreateSubKey("nfe")

        ' Writes six endpoint addresses under value names that match the NF-e service operations.
        ' Close releases the key after the last write.
        Reg.SetValue("NfeCancelamento", "https://hom.nfe.fazenda.gov.br/SCAN/NfeCancelamento2/NfeCancelamento2.asmx")
        Reg.SetValue("NfeConsultaProtocolo", "https://hom.nfe.fazenda.gov.br/SCAN/NfeConsulta2/NfeConsulta2.asmx")
        Reg.SetValue("NfeInutilizacao", "https://hom.nfe.fazenda.gov.br/SCAN/NfeInutilizacao2/NfeInutilizacao2.asmx")
        Reg.SetValue("NfeRecepcao", "https://hom.nfe.fazenda.gov.br/SCAN/NfeRecepcao2/NfeRecepcao2.asmx")
        Reg.SetValue("NfeRetRecepcao", "https://hom.nfe.fazenda.gov.br/SCAN/NfeRetRecepcao2/NfeRetRecepcao2.asmx")
        Reg.SetValue("NfeStatusServico", "https://hom.nfe.fazenda.gov.br/SCAN/NfeStatusServico2/NfeStatusServico2.asmx")
        Reg.Close()


    End Sub

    Private Sub NFe_Scan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NFe_Scan.Click
        ' The only caller of Ambiente. It overwrites the six registry values each time it is
        ' clicked.
        Ambiente()
    End Sub

    Private Sub Btn_Ler_XML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ler_XML.Click
        Try
            ' Passes the chosen file, the preview checkbox state and a printer name to Danfe. Any
            ' exception is shown as a message box instead of ending the application.
            NF.Danfe(Busca_Arquivo(), Check_Preview.Checked, "Bullzip PDF Printer")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Btn_Versao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Versao.Click
        MsgBox(NF.Versao)
    End Sub

    Private Sub Frm_Nfe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Teste de NFE  Vs 28"
    End Sub

    Private Sub Btn_RegWin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_RegWin.Click

    End Sub

    Private Sub Btn_CCE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CCE.Click

    End Sub

    Private Sub Btn_Nfe_Evento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Nfe_Evento.Click

    End Sub

    Private Sub Btn_NFe_Cons_Dest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_NFe_Cons_Dest.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Builds a contingency access key from fixed literal arguments and shows it.
        Txt_Retorno.Text = NF.ChaveAcessoNFe_Contingencia(35, 5, "72795131000113", 1525.22, True, True, 31)
    End Sub
    Private Sub Btn_GerarXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GerarXML.Click
        Try
            'Pega configuração local
            Mdl_NFe.Nfe_Config_Ambientes_v2()
            '**************************************************

            NFe_Carrega_Dados()
            ' Runs after NFe_Carrega_Dados because it reads the filled IDE fields and the emitter
            ' CNPJ that was cleaned there. The "NFe" prefix forms the document ID, and the same
            ' string names the output file.
            Mdl_NFe.NFE.IDE.ID_Chave = "NFe" & NF.ChaveAcessoNFe(Mdl_NFe.NFE.IDE.cdUF, Mdl_NFe.NFE.IDE.dtEmi, Mdl_NFe.NFE.Emit.CNPJ, Mdl_NFe.NFE.IDE.mode, Mdl_NFe.NFE.IDE.Serie, Mdl_NFe.NFE.IDE.nunNF, Mdl_NFe.NFE.IDE.tpEmis, Mdl_NFe.NFE.IDE.cdNF)

            ' The file is written to nfe\arquivos under the application folder, named ID_Chave
            ' plus ".xml".
            Dim xml As New Class_Nfe_XML(Application.StartupPath & "\nfe\arquivos\" & Mdl_NFe.NFE.IDE.ID_Chave & ".xml")
            xml.GeraNFe()
            ' Removing the "NFe" prefix keeps only the bare key as the generated number.
            Mdl_NFe.NFE.IDE.numero_nfe_gerado = Replace(Mdl_NFe.NFE.IDE.ID_Chave, "NFe", "")
        Catch ex As Exception
            ' Errors raised in NFe_Carrega_Dados, the key calculation or GeraNFe all end here as a
            ' message box.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills Mdl_NFe.NFE in the order its parts depend on each other: identification first, then
    ''' emitter and recipient, then items. Totals are summed from Det, and installments are split
    ''' from the finished total. The finalidade value is remapped at the end. On any error it sets
    ''' bContinuaNfe to False and rethrows to the caller.
    ''' </summary>
    Private Sub NFe_Carrega_Dados()
        Try
            Dim Duplicats As Mdl_NFe.TP_Duplicatas
            Dim Valor_Frete As Decimal
            Dim Valor_Seguro As Decimal
            Dim Valor_Outras_Desp As Decimal
            Dim Valor_Desconto As Decimal
            Dim Qtd_Duplicatas As Integer
            Dim Produtos As Mdl_NFe.TP_Produto
            Dim ii As Integer
            Dim i As Integer
            Dim qtd_produtos As Integer
            '************************************************
            '*  dados Identificacao
            '************************************************
            NFe_Carrega_Identificacao()
            ' NFe_Carrega_Identificacao has just set FinNfe, and this line sets it again to
            ' Normal. With these values the complementary and credit branches further down do not
            ' run.
            Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Normal
            Mdl_NFe.NFE.IDE.TPNF = Mdl_NFe.Type_NotaFES.Saida
            Mdl_NFe.NFE.IDE.natOp = "venda" & Chr(34)

            '************************************************
            '* CONFIGURAÇÃO DE CFOP
            '************************************************
            Mdl_NFe.NFE.IDE.CFOP = "5.101" & Chr(34)

            '************************************************
            '* CONFIGURAÇÃO CÓDIGO FORMA PAGAMENTO
            '* 0 - Pagamento à vista
            '* 1 - Pagamento à prazo
            '* 2 – Outros
            '************************************************
            Mdl_NFe.NFE.IDE.cdfpg = 0

            Mdl_NFe.NFE.IDE.nunNF = 1
            ' The first call draws a value from 1 to 99999999 and stores it in the form field.
            ' Every later call on the same form reuses it.
            If CDNF = 0 Then
                CDNF = Mdl_Funcoes.Aleatorio(1, 99999999)
            End If
            Mdl_NFe.NFE.IDE.cdNF = CDNF
            ' Issue date and exit date both use today's date in yyyy-MM-dd form.
            Mdl_NFe.NFE.IDE.dtEmi = Now.ToString("yyyy-MM-dd")
            Mdl_NFe.NFE.IDE.dtSaiEnt = Now.ToString("yyyy-MM-dd")

            '******************************************************
            'observações do cabeçalho 
            Mdl_NFe.NFE.IDE.Ped_cliente = Chr(34)
            Mdl_NFe.NFE.IDE.NFref = ""

            '************************************************
            '*  Dados do EMITENTE
            '************************************************
            Mdl_NFe.Nfe_Carrega_Emitente()

            '************************************************
            '*  DADOS DO DESTINATÁRIO
            '************************************************

            Mdl_NFe.NFe_Carrega_cliente_completo(0, True)

            '*************************************************
            '* TRANSPORTE DA NOTA 
            '*************************************************
            Mdl_NFe.NFE.Tranp.QtdVol = 1
            ' Transport carries one volume with fixed net and gross weights of 100.
            Mdl_NFe.NFE.Tranp.xEspecie = "Volumes" & Chr(34)
            Mdl_NFe.NFE.Tranp.xMarca = Chr(34)
            Mdl_NFe.NFE.Tranp.xVolume = ""
            Mdl_NFe.NFE.Tranp.PesLiq = 100
            Mdl_NFe.NFE.Tranp.PesBrt = 100

            '************************************************
            '*  Dados dos Produtos
            '************************************************

            qtd_produtos = 10

            'outras despesas
            Valor_Frete = 0 'valor do frete
            Valor_Seguro = 0 'valor do seguro
            Valor_Outras_Desp = 0 'valor de outras despesas
            Valor_Desconto = 0 'valor do desconto

            '**********************************
            'CASO SEJA NOTA COMPLEMENTAR O VALOR DA BASE DE CÁLCULO DEVE VIR ZERADA
            '**********************************
            Mdl_NFe.NFE.Det = New List(Of TP_Produto) 'produtos
            Produtos = New TP_Produto
            ' Builds ten identical sample items that differ only in ID and codes. Each item has
            ' quantity 10, unit value 10 and total 100.
            For ii = 1 To qtd_produtos
                Produtos.ID = ii
                '************************************************
                '*  CONFIGURAÇÃO DO TIPO DO PRODUTO
                '* Tp_Produto.MP - Matéria prima
                '* Tp_Produto.PI - Produto em 
                '* Tp_Produto.PA - Produto acabado
                '* Tp_Produto.MC - Material de consumo
                '* Tp_Produto.OP - Outros produtos
                '************************************************
                Produtos.TP_Pro = Mdl_NFe.Tppro.PA

                Produtos.Codpro_Interno = ii
                Produtos.cProd = "codigo " & ii
                Produtos.cEAN = ""
                Produtos.xProd = "Produto " & ii
                Produtos.cdNCM = OnlyNumeros(999999999)
                Produtos.CFOP = 5101
                Produtos.uCOM = "PC"
                Produtos.dqtdCom = 10
                Produtos.dvlUnCom = 10
                Produtos.dvlTotProd = 100
                Produtos.cEANTrib = ""
                ' Tax unit, tax quantity and tax unit value copy the commercial ones.
                Produtos.uTrib = Produtos.uCOM
                Produtos.dqtdTrib = Produtos.dqtdCom
                Produtos.dvlUnTrib = Produtos.dvlUnCom
                Produtos.vlFrete = Valor_Frete
                Produtos.vlSeguro = Valor_Seguro
                Produtos.vlOutDesp = Valor_Outras_Desp

                '***************************************************************
                'Carrega informações de Desconto
                ' Caso './det/prod/vDesc' >= 0.00 (Nulo não pode ser enviado) será calculado a nota
                '***************************************************************
                Produtos.VlDescSuf = 0


                Produtos.idTot = 1
                Produtos.infAdProd = ""

                'IPI
                'Base
                Produtos.IPI_VlBC = IIf(Aliq_IPI > 0, Produtos.dvlTotProd, 0)
                Produtos.IPI_Aliq = Aliq_IPI
                Produtos.IPI_Vlr = FormatNumber(Produtos.dvlTotProd * (Aliq_IPI / 100), 2)
                Produtos.IdOrig = Mdl_NFe.Type_nfe_IdOrige.Nacional
                '************************************************
                '* DADOS DO IMPOSTO ICMS
                '************************************************
                Produtos.Icms_CST = "00" & Chr(34)

                'Base de cálculo do ICMS
                Produtos.Icms_VlBC = IIf(Aliq_ICMS > 0, Produtos.dvlTotProd + Valor_Frete + Valor_Seguro + Valor_Outras_Desp, 0)

                'Aliquota do Icms
                Produtos.Icms_Aliq = Aliq_ICMS
                Produtos.Icms_modBC = Mdl_NFe.Type_NFE_ModBC.Vlr_Oper

                ' 100 × (18 × 0.01) = 18. Unlike IPI, PIS and COFINS, this value is not passed
                ' through FormatNumber.
                Produtos.Icms_Vlr = Produtos.Icms_VlBC * (Produtos.Icms_Aliq * 0.01)
                'Modalidade de determinação da BC do ICMS ST
                Produtos.modBCST = Type_NFE_ModBCST.Pauta_Vlr

                '************************************************
                '* Percentual da aplicação do Crédito - Simples nacional
                ' Nod det/Imposto/ICMS/ICMSSN/
                '************************************************
                Produtos.pCredIcmsSN = 0
                ' With a credit rate of 0 the credit is 100 × 0 = 0. It is set to 0 again below.
                Produtos.vCredIcmsSN = Produtos.dvlTotProd * (Produtos.pCredIcmsSN * 0.01)

                Produtos.pICMSST = 0
                'Modalidade de determinação da BC do ICMS ST
                Produtos.modBCST = Type_NFE_ModBCST.Pauta_Vlr

                '************************************************
                '* Percentual da aplicação do Crétido - Simples nacional
                ' Nod det/Imposto/ICMS/ICMSSN/
                '************************************************

                Produtos.pCredIcmsSN = 0
                Produtos.vCredIcmsSN = 0

                'Modalidade de determinação da BC do ICMS ST
                Produtos.modBCST = Type_NFE_ModBCST.Pauta_Vlr

                '************************************************
                '* DADOS DO IMPOSTO PIS
                '************************************************
                Produtos.PIS_CST = "01" 'must = tributado(opções em classe produtos_)

                ' PIS and COFINS bases follow the ICMS base rule but depend on their own rates.
                ' With both rates at 0, base and value are 0.00 for every item.
                Produtos.PIS_VBC = FormatNumber(IIf(Aliq_PIS > 0, Produtos.dvlTotProd + Valor_Frete + Valor_Seguro + Valor_Outras_Desp, 0), 2)
                Produtos.PIS_Aliq = Aliq_PIS
                '************************************************
                '* Calcula o PIS
                '************************************************
                Produtos.PIS_VLr = FormatNumber(Produtos.PIS_VBC * (Produtos.PIS_Aliq * 0.01), 2)

                '************************************************
                '* DADOS DO IMPOSTO COFINS
                '************************************************
                Produtos.COFINS_CST = "01"
                Produtos.COFINS_VBC = FormatNumber(IIf(Aliq_Cofins > 0, Produtos.dvlTotProd + Valor_Frete + Valor_Seguro + Valor_Outras_Desp, 0), 2)
                Produtos.COFINS_pCOFINS = Aliq_Cofins
                Produtos.COFINS_vCOFINS = FormatNumber(Produtos.COFINS_VBC * (Produtos.COFINS_pCOFINS * 0.01), 2)

                Produtos.COFINS_valiqProd = "0.00"
                '***********************************************************************
                'SERVIÇOS
                Produtos.ISSQN_vBC = 0
                Produtos.ISSQN_vAliq = 0
                Produtos.ISSQN_vISSQN = 0
                Produtos.ISSQN_cMunFG = ""
                Produtos.ISSQN_cListServ = "" ' '********TAG OBRIGATÓRIA
                Produtos.ISSQN_cSitTrib = "" 'NÃO TEM NO PRODUTO MAIS É UM CODIGO DE 2 DIGITOS
                '***********************************************************************
                '************************************************************
                'Complementar de icms
                If Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Complementar_ICMS Then
                    Produtos.dqtdCom = Nothing
                    Produtos.dqtdTrib = Nothing
                    Produtos.dvlUnCom = Nothing
                    Produtos.dvlUnTrib = Nothing
                    Produtos.Icms_VlBC = Nothing
                    Produtos.dvlTotProd = Nothing
                ElseIf Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Complementar_ICMSST Then
                    Produtos.dqtdCom = Nothing
                    Produtos.dqtdTrib = Nothing
                    Produtos.dvlUnCom = Nothing
                    Produtos.dvlUnTrib = Nothing
                    Produtos.Icms_VlBC = Nothing
                    Produtos.Icms_Vlr = Nothing
                    Produtos.dvlTotProd = Nothing
                ElseIf Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Complementar_IPI Then
                    Produtos.dqtdCom = Nothing
                    Produtos.dqtdTrib = Nothing
                    Produtos.dvlUnCom = Nothing
                    Produtos.dvlUnTrib = Nothing
                    Produtos.Icms_VlBC = Nothing
                    Produtos.dvlTotProd = Nothing
                ElseIf Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Credito_ICMS Then
                    Produtos.dqtdCom = Nothing
                    Produtos.dqtdTrib = Nothing
                    Produtos.dvlUnCom = Nothing
                    Produtos.dvlUnTrib = Nothing
                    Produtos.Icms_VlBC = Nothing
                    Produtos.dvlTotProd = Nothing
                End If

                Mdl_NFe.NFE.Det.Add(Produtos)
            Next

            '************************************************
            '*  TOTALIZADORES DO ICMS
            '************************************************
            Mdl_NFe.NFE.Total.VlBCIcms = NFE_SOMA_bc_Icms()
            Mdl_NFe.NFE.Total.VlIcms = NFE_SOMA_Icms()
            Mdl_NFe.NFE.Total.VlBCIcmsST = NFE_SOMA_BC_Icms_ST()
            Mdl_NFe.NFE.Total.vlIcmsST = NFE_SOMA_Icms_ST()
            Mdl_NFe.NFE.Total.vlProd = NFE_SOMA_Produto()
            Mdl_NFe.NFE.Total.vlFrete = NFE_SOMA_Frete()
            Mdl_NFe.NFE.Total.vlSeg = NFE_SOMA_Seguro()
            Mdl_NFe.NFE.Total.vlDesc = NFE_SOMA_Desc()

            Mdl_NFe.NFE.Total.vlII = "0.00"
            Mdl_NFe.NFE.Total.vlIPI = NFE_SOMA_vlr_IPI()
            Mdl_NFe.NFE.Total.VlPis = NFE_Soma_Pis()
            Mdl_NFe.NFE.Total.VlCofins = NFE_Soma_Cofins()
            Mdl_NFe.NFE.Total.vlOutros = NFE_Soma_Outras()

            ' The invoice total is products + ICMS ST + IPI + other expenses − discount. It
            ' excludes own ICMS, freight, insurance, PIS and COFINS. Example: products 1000 and
            ' IPI 50 with the rest zero gives 1050.
            Mdl_NFe.NFE.Total.VlTotNF = Mdl_NFe.NFE.Total.vlProd + Mdl_NFe.NFE.Total.vlIcmsST + Mdl_NFe.NFE.Total.vlIPI + Mdl_NFe.NFE.Total.vlOutros - Mdl_NFe.NFE.Total.vlDesc

            ' The specific complementary kinds are collapsed to Complementar before the XML is
            ' written. For ICMS and IPI complements no installments are created; the ICMS
            ' complement also clears the total.
            If Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Complementar_ICMS Then
                Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Complementar
                Mdl_NFe.NFE.Total.VlTotNF = Nothing
                Mdl_NFe.NFE.Fat.Parcelas = New List(Of TP_Duplicatas)
            ElseIf Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Complementar_IPI Then
                Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Complementar
                Mdl_NFe.NFE.Fat = New TP_Fat
                Mdl_NFe.NFE.Fat.Parcelas = New List(Of TP_Duplicatas)
            Else
                If Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Complementar_ICMSST Then
                    Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Complementar
                End If

                '************************************************
                '*  Dados Fatura e Duplicata
                '************************************************
                Qtd_Duplicatas = 3
                Mdl_NFe.NFE.Fat.Parcelas = New List(Of TP_Duplicatas)
                Duplicats = New TP_Duplicatas
                Mdl_NFe.NFE.Fat.Parcelas = New List(Of TP_Duplicatas)
                For i = 1 To Qtd_Duplicatas
                    Duplicats.ID = i

                    Duplicats.snDup = Mdl_NFe.NFE.IDE.nunNF & "/" & i
                    Duplicats.dVenc = Now.AddMonths(i)
                    Duplicats.vDup = (Mdl_NFe.NFE.Total.VlTotNF / Qtd_Duplicatas)
                    Mdl_NFe.NFE.Fat.Parcelas.Add(Duplicats)
                Next i

            End If

            Mdl_NFe.NFE.InfAdd.infAdic = ""
            Mdl_NFe.NFE.InfAdd.InfCPL = Chr(34)

            '**************************************************************************
            'FORMATA CNPJ do EMITENTE
            '**************************************************************************
            Mdl_NFe.NFE.Emit.CNPJ = LimpaTexto(Mdl_NFe.NFE.Emit.CNPJ)
            Mdl_NFe.NFE.Emit.CNPJ = RetiraAcentos(Mdl_NFe.NFE.Emit.CNPJ)
            ' NFe_Carrega_Identificacao always sets homologation, so with these values the
            ' recipient name, CNPJ and state registration loaded above are always replaced here.
            If Mdl_NFe.NFE.IDE.tpAmb = Mdl_NFe.Type_Ambiente.Homologacao Then
                Mdl_NFe.NFE.Dest.sRazSoc = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                Mdl_NFe.NFE.Dest.sCNPJ = OnlyNumeros("99.999.999/0001-91")
                Mdl_NFe.NFE.Dest.sIE = ""
            End If
            ' Any country code other than 1058 makes the recipient foreign. Its CNPJ is cleared
            ' and fixed state, municipality code and municipality name replace the loaded address.
            If Mdl_NFe.NFE.Dest.Endereco.cPais <> 1058 Then
                Mdl_NFe.NFE.Dest.sCNPJ = ""
                Mdl_NFe.NFE.Dest.Endereco.UF = "EX"
                Mdl_NFe.NFE.Dest.Endereco.cMun = "9999999"
                Mdl_NFe.NFE.Dest.Endereco.sMun = "EXTERIOR"
            End If
            ' A credit note is sent as Normal finalidade with its total cleared, after the
            ' installments above have already been built from that total.
            If Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Credito_ICMS Then
                Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Normal
                Mdl_NFe.NFE.Total.VlTotNF = Nothing
            End If
        Catch ex As Exception
            ' The flag is cleared before rethrowing, so callers that check bContinuaNfe can stop
            ' the remaining steps.
            Mdl_NFe.bContinuaNfe = False
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sets the fixed identification fields: state code, model, series, generation municipality,
    ''' portrait print, homologation environment, normal emission and process version "2.00".
    ''' NFe_Carrega_Dados calls it first, so any field it sets again later, such as FinNfe and
    ''' NFref, takes the later value.
    ''' </summary>
    Public Sub NFe_Carrega_Identificacao()
        Mdl_NFe.NFE.IDE.cdUF = 35
        Mdl_NFe.NFE.IDE.mode = 55
        Mdl_NFe.NFE.IDE.Serie = 1
        Mdl_NFe.NFE.IDE.cdMunFG = "3518800"
        Mdl_NFe.NFE.IDE.tpImp = Mdl_NFe.type_NFE_TPimp.Retrato
        Mdl_NFe.NFE.IDE.tpAmb = Mdl_NFe.Type_Ambiente.Homologacao
        Mdl_NFe.NFE.IDE.FinNfe = Mdl_NFe.type_NFE_Finalidade.Normal
        Mdl_NFe.NFE.IDE.tpEmis = Mdl_NFe.type_NFE_TPEmissao.Normal
        Mdl_NFe.NFE.IDE.procEmi = 0 'Software próprio    'FIXO
        Mdl_NFe.NFE.IDE.VerProc = "2.00"
        Mdl_NFe.NFE.IDE.NFref = ""
    End Sub
End Class
