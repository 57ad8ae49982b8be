' Reads an NF-e XML file and copies values from its elements into the fields of the shared _NFE
' object. LerNFE loads the document and accepts three root shapes: an enviNFe batch, an nfeProc
' wrapper, or a bare NFe element. Each NFe it finds goes to PegarInfNfe, which reads the infNFe
' attributes and hands each child section (ide, emit, dest, det, total, cobr, transp, infAdic) to
' its own reader. Every reader writes straight into _NFE, so a batch with several NFe elements
' leaves the last note's values in any field they share. Nearly every node visited is also echoed
' to the console.
Imports System.Xml

Partial Public Class LerXmlNFE

    Dim QTDIten As Integer

    Public Sub LerNFE(ByVal CaminhoNFE As String)
        Try
            Dim doc As XmlDocument = New XmlDocument()
            doc.Load(CaminhoNFE)
            ' Top-level nodes include the XML declaration and any comments, so only the element
            ' names tested below lead to any parsing.
            For Each oChild As XmlNode In doc
                Console.WriteLine(oChild.Name & " : " & oChild.InnerText)
                If oChild.Name = "enviNFe" Then
                    ' In an enviNFe batch each NFe child is parsed in turn into the same _NFE,
                    ' overwriting the values of the one before.
                    For Each oChild0 As XmlNode In oChild
                        If oChild0.Name = "NFe" Then
                            PegarInfNfe(oChild0)
                        End If
                    Next
                ElseIf oChild.Name = "nfeProc" Then
                    ' An nfeProc holds the signed NFe and its protNFe authorization as siblings,
                    ' so both are read from one pass over the children.
                    For Each oChild0 As XmlNode In oChild
                        Console.WriteLine(oChild0.Name & " : " & oChild0.InnerText)
                        If oChild0.Name = "NFe" Then
                            PegarInfNfe(oChild0)
                        End If

                        If oChild0.Name = "protNFe" Then
                            PegarInfProt(oChild0)
                        End If
                    Next
                ElseIf oChild.Name = "NFe" Then
                    PegarInfNfe(oChild)
                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub PegarInfNfe(ByRef oChild0 As XmlNode)
        For Each oChild As XmlNode In oChild0.ChildNodes
            Console.WriteLine(oChild.Name & "  " & oChild.InnerText)
            If oChild.Name = "infNFe" Then
                ' The Id attribute is the access key prefixed with "NFe", so removing that text
                ' leaves the bare key. If Id or versao is missing, Attributes returns Nothing and
                ' the access throws, ending LerNFE with that exception.
                _NFE.IDE.ID_Chave = oChild.Attributes("Id").InnerText.Replace("NFe", "")
                _NFE.IDE.versao = oChild.Attributes("versao").InnerText
                For Each oChild2 As XmlNode In oChild.ChildNodes
                    Console.WriteLine(oChild2.Name & "  " & oChild2.InnerText)
                    If oChild2.Name = "ide" Then
                        PegarInfIde(oChild2)
                    ElseIf oChild2.Name = "emit" Then
                        PegarInfEmit(oChild2)
                    ElseIf oChild2.Name = "dest" Then
                        PegarInfDest(oChild2)
                    ElseIf oChild2.Name = "det" Then
                        PegarInfDet(oChild2)
                    ElseIf UCase(oChild2.Name) = "TOTAL" Then
                        PegarInfTotal(oChild2)
                    ElseIf UCase(oChild2.Name) = "COBR" Then
                        PegarInfCobr(oChild2)
                    ElseIf UCase(oChild2.Name) = "TRANSP" Then
                        PegarInfTransp(oChild2)
                    ElseIf UCase(oChild2.Name) = "INFADIC" Then
                        PegarInfAdic(oChild2)
                    ElseIf UCase(oChild2.Name) = "PROTNFE" Then
                        MsgBox("AQUI")
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub PegarInfIde(ByVal oChild0 As XmlNode)
        For Each oChild As XmlNode In oChild0.ChildNodes
            Console.WriteLine(oChild.Name & "  " & oChild.InnerText)
            ' Tag names are compared case-sensitively here, and each value is stored as the raw
            ' element text with no conversion or validation. A tag that appears twice keeps its
            ' last value.
            If oChild.Name = "cUF" Then
                _NFE.IDE.cdUF = oChild.InnerText
            ElseIf oChild.Name = "cNF" Then
                _NFE.IDE.cdNF = oChild.InnerText
            ElseIf oChild.Name = "natOp" Then
                _NFE.IDE.natOp = oChild.InnerText
            ElseIf oChild.Name = "serie" Then
                _NFE.IDE.Serie = oChild.InnerText
            ElseIf oChild.Name = "mod" Then
                _NFE.IDE.mode = oChild.InnerText
            ElseIf oChild.Name = "nNF" Then
                _NFE.IDE.nunNF = oChild.InnerText
            ElseIf oChild.Name = "dEmi" Then
                _NFE.IDE.dtEmi = oChild.InnerText
            ElseIf oChild.Name = "tpNF" Then
                _NFE.IDE.TPNF = oChild.InnerText
            ElseIf oChild.Name = "cMunFG" Then
                _NFE.IDE.cdMunFG = oChild.InnerText
            ElseIf oChild.Name = "tpImp" Then
                _NFE.IDE.tpImp = oChild.InnerText
            ElseIf oChild.Name = "tpEmis" Then
                _NFE.IDE.tpEmis = oChild.InnerText
            ElseIf oChild.Name = "cDV" Then
                _NFE.IDE.cDV = oChild.InnerText
            ElseIf oChild.Name = "finNFe" Then
                _NFE.IDE.FinNfe = oChild.InnerText
            ElseIf oChild.Name = "procEmi" Then
                _NFE.IDE.procEmi = oChild.InnerText
            ElseIf oChild.Name = "verProc" Then
                _NFE.IDE.VerProc = oChild.InnerText
            ElseIf oChild.Name = "NFref" Then

            Else
                ' Tags with no mapping are only echoed to the console. NFref is matched by the
                ' empty branch above so that it is neither stored nor echoed a second time.
                Console.WriteLine(oChild.InnerText)
            End If
        Next
    End Sub

    Private Sub PegarInfEmit(ByVal oChild0 As XmlNode)
        For Each oChild As XmlNode In oChild0.ChildNodes
            Console.WriteLine(oChild.Name & "  " & oChild.InnerText)
            ' The address is nested one level deeper in enderEmit. Both sides of each comparison
            ' are uppercased, so "XLGR" and "xLgr" are treated the same.
            If UCase(oChild.Name) = "ENDEREMIT" Then
                For Each oChild2 In oChild.ChildNodes
                    Console.WriteLine(oChild2.name & "  " & oChild2.InnerText)
                    If UCase(oChild2.name) = UCase("xLgr") Then
                        _NFE.Emit.xLgr = oChild2.InnerText
                    ElseIf UCase(oChild2.name) = UCase("nro") Then
                        _NFE.Emit.nro = oChild2.InnerText
                    ElseIf UCase(oChild2.name) = UCase("xBairro") Then
                        _NFE.Emit.xBairro = oChild2.InnerText
                    ElseIf UCase(oChild2.name) = UCase("cMun") Then
                        _NFE.Emit.cMun = oChild2.InnerText
                    ElseIf UCase(oChild2.name) = UCase("xMun") Then
                        _NFE.Emit.xMun = oChild2.InnerText
                    ElseIf UCase(oChild2.name) = UCase("UF") Then
                        _NFE.Emit.UF = oChild2.InnerText
                    ElseIf UCase(oChild2.name) = UCase("CEP") Then
                        _NFE.Emit.CEP = oChild2.InnerText
                    ElseIf UCase(oChild2.name) = UCase("cPais") Then
                        _NFE.Emit.cPais = oChild2.InnerText
                    ElseIf UCase(oChild2.name) = UCase("fone") Then
                        _NFE.Emit.fone = oChild2.InnerText
                    End If
                Next
            Else
                Console.WriteLine(oChild.Name & "  " & oChild.InnerText)
                ' The only emitter identifier stored is CNPJ. Any other identifier element is
                ' echoed to the console and then dropped.
                If UCase(oChild.Name) = "CNPJ" Then
                    _NFE.Emit.CNPJ = oChild.InnerText
                ElseIf UCase(oChild.Name) = UCase("xNome") Then
                    ' The emitter's xNome is stored in the xRazSoc field, not in a field named
                    ' after the tag.
                    _NFE.Emit.xRazSoc = oChild.InnerText
                ElseIf UCase(oChild.Name) = UCase("xFant") Then
                    _NFE.Emit.xFant = oChild.InnerText
                ElseIf UCase(oChild.Name) = "IE" Then
                    _NFE.Emit.IE = oChild.InnerText
                End If
            End If

        Next
    End Sub

End Class
