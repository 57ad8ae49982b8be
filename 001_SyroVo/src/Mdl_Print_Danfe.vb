''' <summary>
''' Builds a portrait DANFE print preview from the global _NFE note object. Print_Danfe copies the
''' emitter, recipient, dates, carrier, totals, ISSQN, additional info, product lines and
''' installments into the nested data classes of Nfe_ImprimirDanfeRetrato. It attaches them to one
''' form instance and then opens the preview. _NFE must already be filled before the call. Amounts
''' go through "#,##0.00" under the current culture, while fixed zeros are written literally as
''' "0,00".
''' </summary>
Module Mdl_Print_Danfe

  Public Sub Print_Danfe()

    Dim frm As New Nfe_ImprimirDanfeRetrato
    Dim MEMITENTE As New Nfe_ImprimirDanfeRetrato.DEmitente_Retrato
    MEMITENTE.NOME = _NFE.Emit.xRazSoc
    MEMITENTE.MUNICIPIO = _NFE.Emit.xMun
    MEMITENTE.UF = _NFE.Emit.UF
    MEMITENTE.ENDERECO_COMPLETO = _NFE.Emit.xLgr & " " & _NFE.Emit.nro
    ' CNPJ and CPF are concatenated, so whichever one is filled lands in the field; if both are
    ' set they run together.
    MEMITENTE.CNPJ = _NFE.Emit.CNPJ & _NFE.Emit.CPF
    MEMITENTE.CEP = _NFE.Emit.CEP
    MEMITENTE.IE = _NFE.Emit.IE
    MEMITENTE.IESUBS = _NFE.Emit.IEST
    MEMITENTE.TELEFONE = _NFE.Emit.fone

    Dim MDADOSNOTA As New Nfe_ImprimirDanfeRetrato.DDadosNfe_Retrato
    MDADOSNOTA.IMP_DV = "SIM"
    MDADOSNOTA.CHAVEACESSO_NFE = _NFE.IDE.ID_Chave
    MDADOSNOTA.NUMERO_NFE = _NFE.IDE.nunNF
    MDADOSNOTA.NATUREZA_NFE = _NFE.IDE.natOp
    ' Protocol number and receipt date/time share one field, separated by two spaces.
    MDADOSNOTA.PROTOCOLO_NFE = _NFE.Prot.nprot & "  " & _NFE.Prot.dhRecbto
    ' Only tpImp 1 maps to TIPONOTA_NFE 1; every other value yields 0.
    If _NFE.IDE.tpImp = 1 Then
      MDADOSNOTA.TIPONOTA_NFE = 1
    Else
      MDADOSNOTA.TIPONOTA_NFE = 0
    End If

    Dim DESTINATARIO As New Nfe_ImprimirDanfeRetrato.DDestinatario_Retrato
    DESTINATARIO.CEP = _NFE.Dest.Endereco.CEP
    ' Same concatenation as the emitter: CNPJ or CPF, whichever is present.
    DESTINATARIO.CNPJ = _NFE.Dest.sCNPJ & _NFE.Dest.sCPF
    DESTINATARIO.ENDERECO = _NFE.Dest.Endereco.sLgr & " " & _NFE.Dest.Endereco.nro
    DESTINATARIO.BAIRRO = _NFE.Dest.Endereco.sBairro
    DESTINATARIO.IE = _NFE.Dest.sIE
    DESTINATARIO.NOME = _NFE.Dest.sRazSoc
    DESTINATARIO.TELEFONE = _NFE.Dest.sfone
    DESTINATARIO.UF = _NFE.Dest.Endereco.UF
    DESTINATARIO.MUNICIPIO = _NFE.Dest.Endereco.sMun

    Dim DATAE As New Nfe_ImprimirDanfeRetrato.DDataeHora_Retrato
    DATAE.DATA_EMISSAO = (_NFE.IDE.dtEmi)
    DATAE.DATA_ENTRADA_SAIDA = _NFE.IDE.dtSaiEnt
    ' Only dates are copied; the exit hour is always printed blank.
    DATAE.HORA_ENTRADA_SAIDA = ""

    Dim Transportador As New Nfe_ImprimirDanfeRetrato.DTransportadora_Retrato
    ' Assignments run in order, so an exception stops at that field, later carrier fields keep
    ' their defaults, and the error is swallowed so printing continues.
    Try
      Transportador.CEP = ""
      Transportador.CNPJ = _NFE.Tranp.CNPJ
      Transportador.CODIGO_ANTT = _NFE.Tranp.ANTT
      Transportador.ENDERECO = _NFE.Tranp.xEnder
      Transportador.ESPECIE = _NFE.Tranp.xEspecie
      Transportador.IE = _NFE.Tranp.IE
      Transportador.MARCA = ""
      Transportador.MUNICIPIO = _NFE.Tranp.xMun
      Transportador.NOME = _NFE.Tranp.xRazSoc
      Transportador.NUMERO = ""
      ' Three decimals, e.g. 12.5 becomes "12.500" with the culture's separators.
      Transportador.PESOBRUTO = FormatNumber(_NFE.Tranp.PesBrt, 3)
      Transportador.PESOLIQUIDO = FormatNumber(_NFE.Tranp.PesLiq, 3)
      Transportador.PLACA_VEICULO = ""
      Transportador.QUANTIDADE = _NFE.Tranp.QtdVol
      Transportador.UF = _NFE.Tranp.UF
      Transportador.UF_PLACA = ""
    Catch
    End Try
    ' Only the EMITENTE freight mode prints as EMITENTE; every other mode prints as DESTINATARIO.
    If _NFE.Tranp.modFrete = Type_NFE_Mod_Frete.EMITENTE Then
      Transportador.TIPO_PAGAMENTO = Nfe_ImprimirDanfeRetrato.TipoTransportadora_Retrato.EMITENTE
    Else
      Transportador.TIPO_PAGAMENTO = Nfe_ImprimirDanfeRetrato.TipoTransportadora_Retrato.DESTINATARIO
    End If


    Dim Valores As New Nfe_ImprimirDanfeRetrato.DValores_Retrato
    ' CDbl and Format both follow the current culture, e.g. 1234.5 becomes "1,234.50" or
    ' "1.234,50".
    Valores.BASE_CALCULO_ICMS = Format(CDbl(_NFE.Total.VlBCIcms), "#,##0.00")
    Valores.BASE_CALCULO_ICMS_SUBS = Format(CDbl(_NFE.Total.vlBCST), "#,##0.00")
    Valores.DESCONTO = Format(CDbl(_NFE.Total.vlDesc), "#,##0.00")
    Valores.OUTRAS_DESPESAS = Format(CDbl(_NFE.Total.vlOutros), "#,##0.00")
    Valores.VALOR_FRETE = Format(CDbl(_NFE.Total.vlFrete), "#,##0.00")
    Valores.VALOR_ICMS = Format(CDbl(_NFE.Total.VlIcms), "#,##0.00")
    Valores.VALOR_ICMS_SUBS = Format(CDbl(_NFE.Total.vlIcmsST), "#,##0.00")
    Valores.VALOR_IPI = Format(CDbl(_NFE.Total.vlIPI), "#,##0.00")
    Valores.VALOR_SEGURO = Format(CDbl(_NFE.Total.vlSeg), "#,##0.00")
    Valores.VALOR_TOTAL_NOTA = Format(CDbl(_NFE.Total.VlTotNF), "#,##0.00")
    Valores.VALOR_TOTAL_PRODUTOS = Format(CDbl(_NFE.Total.vlProd), "#,##0.00")

    ' The service (ISSQN) block is always printed empty.
    Dim ISSQN As New Nfe_ImprimirDanfeRetrato.DISSQN_Retrato
    ISSQN.BASE_CALCULO_ISSQN = ""
    ISSQN.IM = ""
    ISSQN.VALOR_TOTAL_SERVICOS = ""
    ISSQN.VALOR_ISSQN = ""

    Dim InfoAdicional As New Nfe_ImprimirDanfeRetrato.DINFOCOMPLEMENTAR_Retrato
    InfoAdicional.DADOSADIC = _NFE.InfAdd.InfCPL


    For Each Item As TP_Produto In _NFE.Det
      Dim Prd As New ProdutoDanfe_Retrato
      Prd.DCodigoProd = Item.cProd
      Prd.DDescricao = Item.xProd
      Prd.DNCM = Item.cdNCM
      ' The CST column is the goods' origin followed by the ICMS CST, e.g. "0" and "00" -> "000".
      Prd.DCST = Item.IdOrig & Item.Icms_CST
      Prd.DCFOP = Item.CFOP
      Prd.DUNID = Item.uCOM
      ' "0.##" drops trailing zeros, e.g. 2.500 becomes "2.5" and 3 becomes "3"; parsing uses the
      ' current culture.
      Prd.DQT = Decimal.Parse(Item.dqtdCom).ToString("0.##")
      Prd.DVALORUNI = Format(CDbl(Item.dvlUnCom), "#,##0.00")
      Prd.DVALORTOTAL = Format(CDbl(Item.dvlTotProd), "#,##0.00")
      ' With a zero or negative ICMS rate, base, value and rate all print "0,00"; the ST columns
      ' are "0,00" in both branches.
      If Item.Icms_Aliq > 0 Then
        Prd.DBCALC_ICMS = Format(CDbl(Item.Icms_VlBC), "#,##0.00")
        Prd.DVALORICMS = Format(CDbl(Item.Icms_Vlr), "#,##0.00")
        Prd.DBCALC_ICMS_ST = "0,00"
        Prd.DVALORICMS_ST = "0,00" 'ICMS retidos por substituição tributária
        Prd.DALIQUOTAICMS = Item.Icms_Aliq
      Else
        Prd.DBCALC_ICMS = "0,00"
        Prd.DVALORICMS = "0,00"
        Prd.DBCALC_ICMS_ST = "0,00"
        Prd.DVALORICMS_ST = "0,00"
        Prd.DALIQUOTAICMS = "0,00"
      End If
      ' IPI follows the same rule: a rate of zero or less prints zeros for both value and rate.
      If Item.IPI_Aliq > 0 Then
        Prd.DVALORIPI = Format(CDbl(Item.IPI_Vlr), "#,##0.00")
        Prd.DALIQUOTAIPI = Format(CDbl(Item.IPI_Aliq), "#,##0.00")
      Else
        Prd.DVALORIPI = "0,00"
        Prd.DALIQUOTAIPI = "0,00"
      End If

      ' Rows are added inside the loop, so they follow the order of _NFE.Det.
      frm.AddProdutosDanfe.Add(Prd)
    Next

    Dim Faturamento As New Nfe_ImprimirDanfeRetrato.DFaturamento_Retrato
    Dim FatTexto As String = ""
    ' Each installment is appended as "Venc: dd/MM/yyyy Valor: 150.00  |  ", trailing separator
    ' included; on an error, the text built so far is kept.
    Try
      For Each Item As TP_Duplicatas In _NFE.Fat.Parcelas1
        FatTexto &= "Venc: " & Item.dVenc.ToString("dd/MM/yyyy") & " Valor: " & Format(CDbl(Item.vDup), "#,##0.00") & "  |  "
      Next
    Catch : End Try
    Faturamento.Faturamento = FatTexto
    frm.Faturamento = Faturamento
    frm.Identificacao_Emitente = MEMITENTE
    frm.Identificacao_Destinatario = DESTINATARIO
    frm.Data_Hora = DATAE
    frm.Valores_Nota = Valores
    frm.Identificacao_Transportadora = Transportador
    frm.Valores_ISSQN = ISSQN
    frm.InformacoesComplementares = InfoAdicional
    frm.Dados_Nfe = MDADOSNOTA
    ' Called only after every section has been assigned to the form.
    frm.VisualizarImpressao()
  End Sub


End Module
