' Writes one NF-e as XML to the file path given at construction, reading everything from the
' shared NFE structure. GeraNFe opens the writer, writes the NFe root in the portal namespace and
' infNFe with Id and versao, then emits ide, emit, dest, one det per item, total, transp, an
' optional cobr and infAdic, in that fixed order. Every leaf element goes through Campos, which
' drops empty values; Grupo wraps Campos in a named parent element; Valor and ConveteNumero turn
' numbers into text. The writer field exists only while GeraNFe runs, so Grupo and Campos work
' only inside that call.
Imports System.Xml

''' <summary>
''' Writes the NF-e 2.00 of the NFE structure (Mdl_NFe) to the file given, for SyroVo to sign (infNFe),
''' validate, put in a lot and send. The Id is NFE.IDE.ID_Chave; amounts go with a dot and two
''' decimals, quantities and unit prices with four.
''' </summary>
Public Class Class_Nfe_XML
    Private ReadOnly Arquivo As String
    ''' <summary>
    ''' Created at the start of GeraNFe and closed at its end; Grupo and Campos write through it, so
    ''' outside that call it is Nothing or already closed.
    ''' </summary>
    Private x As XmlWriter

    Public Sub New(ByVal Arquivo As String)
        Me.Arquivo = Arquivo
    End Sub

    Public Sub GeraNFe()
        ' XmlWriter.Create with a path creates or overwrites the file on each call, and
        ' UTF8Encoding(False) leaves out the byte-order mark.
        x = XmlWriter.Create(Arquivo, New XmlWriterSettings With {.Encoding = New System.Text.UTF8Encoding(False)})
        x.WriteStartDocument()
        ' Children are written without a namespace argument, so they take this default namespace.
        x.WriteStartElement("NFe", "http://www.portalfiscal.inf.br/nfe")
        x.WriteStartElement("infNFe")
        x.WriteAttributeString("Id", NFE.IDE.ID_Chave)
        x.WriteAttributeString("versao", "2.00")

        With NFE.IDE
            ' cNF is padded to eight digits (1234 gives "00001234"), cDV is the last character of
            ' the key used as Id, and enum fields go out as their integer values.
            Grupo("ide", "cUF", .cdUF, "cNF", Format(.cdNF, "00000000"), "natOp", .natOp, "indPag", .cdfpg, "mod", .mode, "serie", .Serie,
                  "nNF", .nunNF, "dEmi", .dtEmi, "dSaiEnt", .dtSaiEnt, "tpNF", CInt(.TPNF), "cMunFG", .cdMunFG, "tpImp", CInt(.tpImp),
                  "tpEmis", CInt(.tpEmis), "cDV", Right(.ID_Chave, 1), "tpAmb", CInt(.tpAmb), "finNFe", CInt(.FinNfe), "procEmi", .procEmi, "verProc", .VerProc)
        End With
        With NFE.Emit
            x.WriteStartElement("emit")
            ' Because Campos skips empty values, only whichever of CNPJ and CPF is filled appears.
            Campos("CNPJ", .CNPJ, "CPF", .CPF, "xNome", .xRazSoc, "xFant", .xFant)
            Grupo("enderEmit", "xLgr", .xLgr, "nro", .nro, "xCpl", .xComplEnd, "xBairro", .xBairro, "cMun", .cMun, "xMun", .xMun, "UF", .UF,
                  "CEP", .CEP, "cPais", .cPais, "xPais", .xPais, "fone", .fone)
            Campos("IE", .IE, "IEST", .IEST, "IM", .IM, "CNAE", .CNAE, "CRT", .CRT)
            x.WriteEndElement()
        End With
        With NFE.Dest
            x.WriteStartElement("dest")
            Campos("CNPJ", .sCNPJ, "CPF", .sCPF, "xNome", .sRazSoc)
            Grupo("enderDest", "xLgr", .Endereco.sLgr, "nro", .Endereco.nro, "xCpl", .Endereco.sComplEnd, "xBairro", .Endereco.sBairro,
                  "cMun", .Endereco.cMun, "xMun", .Endereco.sMun, "UF", .Endereco.UF, "CEP", .Endereco.CEP, "cPais", .Endereco.cPais,
                  "xPais", .Endereco.sPais, "fone", .sfone)
            Campos("IE", .sIE, "ISUF", .sSUFRAMA, "email", .Email)
            x.WriteEndElement()
        End With

        For Each it As TP_Produto In NFE.Det
            x.WriteStartElement("det")
            x.WriteAttributeString("nItem", it.ID)
            Grupo("prod", "cProd", it.cProd, "cEAN", it.cEAN, "xProd", it.xProd, "NCM", it.cdNCM, "EXTIPI", it.ExTIPI, "CFOP", it.CFOP,
                  "uCom", it.uCOM, "qCom", ConveteNumero(it.dqtdCom, 4), "vUnCom", ConveteNumero(it.dvlUnCom, 4), "vProd", ConveteNumero(it.dvlTotProd, 2),
                  "cEANTrib", it.cEANTrib, "uTrib", it.uTrib, "qTrib", ConveteNumero(it.dqtdTrib, 4), "vUnTrib", ConveteNumero(it.dvlUnTrib, 4),
                  "vFrete", Valor(it.vlFrete), "vSeg", Valor(it.vlSeguro), "vDesc", Valor(it.VlDescSuf), "vOutro", Valor(it.vlOutDesp), "indTot", it.idTot)
            x.WriteStartElement("imposto")
            x.WriteStartElement("ICMS")
            ' The ICMS subgroup is named from the CST with double quotes removed, so CST "00"
            ' gives an ICMS00 element.
            Grupo("ICMS" & Replace(it.Icms_CST, Chr(34), ""), "orig", CInt(it.IdOrig), "CST", it.Icms_CST, "modBC", CInt(it.Icms_modBC),
                  "pRedBC", Valor(it.pRedBC), "vBC", ConveteNumero(it.Icms_VlBC, 2), "pICMS", ConveteNumero(it.Icms_Aliq, 2), "vICMS", ConveteNumero(it.Icms_Vlr, 2))
            x.WriteEndElement()
            ' IPI is written only for a positive rate; an empty enquadramento code becomes "999"
            ' and an empty CST becomes "50".
            If it.IPI_Aliq > 0 Then
                x.WriteStartElement("IPI")
                Campos("cEnq", IIf(it.IPI_CENQ = "", "999", it.IPI_CENQ))
                Grupo("IPITrib", "CST", IIf(it.IPI_CST = "", "50", it.IPI_CST), "vBC", ConveteNumero(it.IPI_VlBC, 2), "pIPI", ConveteNumero(it.IPI_Aliq, 2), "vIPI", ConveteNumero(it.IPI_Vlr, 2))
                x.WriteEndElement()
            End If
            x.WriteStartElement("PIS")
            Grupo("PISAliq", "CST", it.PIS_CST, "vBC", ConveteNumero(it.PIS_VBC, 2), "pPIS", ConveteNumero(it.PIS_Aliq, 2), "vPIS", ConveteNumero(it.PIS_VLr, 2))
            x.WriteEndElement()
            x.WriteStartElement("COFINS")
            Grupo("COFINSAliq", "CST", it.COFINS_CST, "vBC", ConveteNumero(it.COFINS_VBC, 2), "pCOFINS", ConveteNumero(it.COFINS_pCOFINS, 2), "vCOFINS", ConveteNumero(it.COFINS_vCOFINS, 2))
            x.WriteEndElement()
            x.WriteEndElement()
            Campos("infAdProd", it.infAdProd)
            x.WriteEndElement()
        Next

        With NFE.Total
            x.WriteStartElement("total")
            Grupo("ICMSTot", "vBC", ConveteNumero(.VlBCIcms, 2), "vICMS", ConveteNumero(.VlIcms, 2), "vBCST", ConveteNumero(.VlBCIcmsST, 2),
                  "vST", ConveteNumero(.vlIcmsST, 2), "vProd", ConveteNumero(.vlProd, 2), "vFrete", ConveteNumero(.vlFrete, 2), "vSeg", ConveteNumero(.vlSeg, 2),
                  "vDesc", ConveteNumero(.vlDesc, 2), "vII", ConveteNumero(.vlII, 2), "vIPI", ConveteNumero(.vlIPI, 2), "vPIS", ConveteNumero(.VlPis, 2),
                  "vCOFINS", ConveteNumero(.VlCofins, 2), "vOutro", ConveteNumero(.vlOutros, 2), "vNF", ConveteNumero(.VlTotNF, 2))
            x.WriteEndElement()
        End With
        With NFE.Tranp
            x.WriteStartElement("transp")
            Campos("modFrete", CInt(.modFrete))
            ' The transporter and vehicle groups appear only when the name or plate is filled,
            ' while vol is always written, with weights to three decimals.
            If .xRazSoc <> "" Then Grupo("transporta", "CNPJ", .CNPJ, "CPF", .CPF, "xNome", .xRazSoc, "IE", .IE, "xEnder", .xEnder, "xMun", .xMun, "UF", .UF)
            If .xPlaca <> "" Then Grupo("veicTransp", "placa", .xPlaca, "UF", .xUFPlaca, "RNTC", .RNTC)
            Grupo("vol", "qVol", .QtdVol, "esp", .xEspecie, "marca", .xMarca, "nVol", .xVolume, "pesoL", ConveteNumero(.PesLiq, 3), "pesoB", ConveteNumero(.PesBrt, 3))
            x.WriteEndElement()
        End With
        ' cobr is written only when there is at least one instalment, and fat inside it only with
        ' a non-empty invoice number.
        If NFE.Fat.Parcelas IsNot Nothing AndAlso NFE.Fat.Parcelas.Count > 0 Then
            x.WriteStartElement("cobr")
            If NFE.Fat.nFat <> "" Then Grupo("fat", "nFat", NFE.Fat.nFat, "vOrig", ConveteNumero(NFE.Fat.vOrig, 2), "vLiq", ConveteNumero(NFE.Fat.vLiq, 2))
            For Each d As TP_Duplicatas In NFE.Fat.Parcelas
                Grupo("dup", "nDup", d.snDup, "dVenc", Format(d.dVenc, "yyyy-MM-dd"), "vDup", ConveteNumero(d.vDup, 2))
            Next
            x.WriteEndElement()
        End If
        Grupo("infAdic", "infAdFisco", NFE.InfAdd.infAdic, "infCpl", NFE.InfAdd.InfCPL)

        ' These two calls close infNFe and then NFe, and Close writes the finished document to the
        ' file.
        x.WriteEndElement()
        x.WriteEndElement()
        x.WriteEndDocument()
        x.Close()
    End Sub

    ''' <summary>A zero amount stays out of the group.</summary>
    Private Function Valor(ByVal v As Decimal) As String
        ' Returning an empty string lets Campos omit the element, so a freight of 0 produces no
        ' vFrete at all.
        Return IIf(v = 0, "", ConveteNumero(v, 2))
    End Function

    ''' <summary>
    ''' The parent element is written even when every pair is empty, which then gives an empty
    ''' element such as &lt;infAdic /&gt;.
    ''' </summary>
    Private Sub Grupo(ByVal nome As String, ByVal ParamArray pares() As Object)
        x.WriteStartElement(nome)
        Campos(pares)
        x.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Name and value pairs, each an element. Quotes and accents are taken out of the text (SyroVo writes
    ''' the signed note in the system's code page); an empty value leaves its element out.
    ''' </summary>
    Private Sub Campos(ByVal ParamArray pares() As Object)
        ' Names sit at even positions and values at odd ones, so the array must hold an even
        ' count.
        For i As Integer = 0 To pares.Length - 1 Step 2
            ' Appending "" turns a Nothing value into an empty string, and Trim makes a value of
            ' only spaces count as empty, so its element is skipped.
            Dim v As String = Trim(Replace(retiraAcentos(CStr(pares(i + 1)) & ""), Chr(34), ""))
            If v <> "" Then x.WriteElementString(pares(i), v)
        Next
    End Sub
End Class
