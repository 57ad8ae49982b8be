' Turns one item element of an invoice XML into a Mdl_Strut_nfe.TP_Produto record and appends it
' to _NFE.Det, one record per call. PegarInfDet walks the direct children of the node it is given.
' A "prod" child supplies codes, description, units, quantities and values. An "imposto" child
' supplies ICMS, IPI, PIS and COFINS fields, each read from nested group elements. Element names
' are matched case-insensitively through UCase, and most names and texts are echoed to the console
' as they are read.
Imports System.Xml

Partial Public Class LerXmlNFE

    ''' <summary>
    ''' Builds one record from this item node and appends it at the end. Children with names it does
    ''' not recognise are skipped, and any field whose element is absent keeps the default of a new
    ''' TP_Produto.
    ''' </summary>
    Private Sub PegarInfDet(ByVal oChild0 As XmlNode)
        Dim oChild As XmlNode
        Dim oChild2 As XmlNode
        ' A fresh record on each call, so every item added to Det is its own object.
        Dim Info As New Mdl_Strut_nfe.TP_Produto


        For Each oChild In oChild0.ChildNodes

            ' Echoes every direct child with its full inner text, including all nested text.
            Console.WriteLine(oChild.Name & "  -  " & oChild.InnerText)

            If UCase(oChild.Name) = "PROD" Then

                For Each oChild2 In oChild.ChildNodes

                    Console.WriteLine(oChild2.Name & "  -  " & oChild.InnerText)

                    ' For a MED child, only VPMC is printed; none of its values are stored in
                    ' Info.
                    If UCase(oChild2.Name) = "MED" Then

                        For Each oMED In oChild2.ChildNodes

                            If UCase(oMED.name) = "VPMC" Then
                                Console.WriteLine(oChild2.Name & "  " & oMED.InnerText)
                            End If

                        Next

                    Else

                        Console.WriteLine(oChild2.Name & "  " & oChild2.InnerText)

                        ' Each branch compares upper-cased names, so "CPROD" and "cProd" both
                        ' match. If an element name repeats inside prod, the later value
                        ' overwrites the earlier one.
                        If UCase(oChild2.Name) = UCase("cProd") Then
                            Info.cProd = oChild2.InnerText
                        ElseIf UCase(oChild2.Name) = UCase("cEAN") Then
                            Info.cEAN = oChild2.InnerText
                        ElseIf UCase(oChild2.Name) = UCase("xprod") Then
                            Info.xProd = oChild2.InnerText
                        ElseIf UCase(oChild2.Name) = "NCM" Then
                            Info.cdNCM = oChild2.InnerText
                        ElseIf UCase(oChild2.Name) = UCase("genero") Then
                            Info.genero = oChild2.InnerText
                        ElseIf UCase(oChild2.Name) = UCase("CFOP") Then
                            Info.CFOP = oChild2.InnerText
                        ElseIf UCase(oChild2.Name) = UCase("uCom") Then
                            Info.uCOM = oChild2.InnerText
                        ElseIf UCase(oChild2.Name) = UCase("qCom") Then
                            ' Numeric texts are kept with every "." replaced by ",", so "12.5000"
                            ' becomes "12,5000". The same replacement is used for the other
                            ' quantity and value fields below.
                            Info.dqtdCom = Replace(oChild2.InnerText, ".", ",")
                        ElseIf UCase(oChild2.Name) = UCase("vUnCom") Then
                            Info.dvlUnCom = Replace(oChild2.InnerText, ".", ",")
                        ElseIf UCase(oChild2.Name) = UCase("vProd") Then
                            Info.dvlTotProd = Replace(oChild2.InnerText, ".", ",")
                        ElseIf UCase(oChild2.Name) = UCase("cEANTrib") Then
                            Info.cEANTrib = oChild2.InnerText
                        ElseIf UCase(oChild2.Name) = UCase("uTrib") Then
                            Info.uTrib = oChild2.InnerText
                        ElseIf UCase(oChild2.Name) = UCase("qTrib") Then
                            Info.dqtdTrib = Replace(oChild2.InnerText, ".", ",")
                        ElseIf UCase(oChild2.Name) = UCase("vUnTrib") Then
                            Info.dvlUnTrib = Replace(oChild2.InnerText, ".", ",")
                        End If
                    End If

                Next
            ElseIf UCase(oChild.Name) = "IMPOSTO" Then

                ' Only the ICMS, IPI, II, PIS and COFINS groups are handled; any other tax element
                ' is passed over.
                For Each oImposto In oChild.ChildNodes()

                    If UCase(oImposto.name) = "ICMS" Then

                        For Each oChild3 In oImposto.childNodes

                            ' Matches on the first four letters, so a wrapper such as "ICMS00" or
                            ' "ICMSSN102" is entered. If several such wrappers exist, they all
                            ' write into the same Icms_ fields, and the last one read wins.
                            If Mid(UCase(oChild3.name), 1, 4) = "ICMS" Then


                                ' Reads the fields inside the matched ICMS wrapper; rates and
                                ' amounts get the same dot-to-comma replacement as the product
                                ' values.
                                For Each oicms In oChild3.childNodes
                                    Console.WriteLine(oicms.name & "  " & oicms.InnerText)
                                    If UCase(oicms.name) = UCase("orig") Then
                                        Info.IdOrig = oicms.InnerText
                                    ElseIf UCase(oicms.name) = UCase("CST") Then
                                        Info.Icms_CST = oicms.InnerText
                                    ElseIf UCase(oicms.name) = UCase("modBC") Then
                                        Info.Icms_modBC = oicms.InnerText
                                    ElseIf UCase(oicms.name) = UCase("vBC") Then
                                        Info.Icms_VlBC = Replace(oicms.InnerText, ".", ",")
                                    ElseIf UCase(oicms.name) = UCase("pICMS") Then
                                        Info.Icms_Aliq = Replace(oicms.InnerText, ".", ",")
                                    ElseIf UCase(oicms.name) = UCase("vICMS") Then
                                        Info.Icms_Vlr = Replace(oicms.InnerText, ".", ",")
                                    End If
                                Next
                            End If

                        Next

                    ElseIf UCase(oImposto.name) = "IPI" Then

                        ' IPI fields may sit inside a wrapper whose name starts with "IPI", or
                        ' directly under the IPI element. Both depths are read below into the same
                        ' fields.
                        For Each oChild3 In oImposto.childNodes

                            ' Three-letter prefix test; for example, "IPITrib" is entered here,
                            ' while a direct "cEnq" falls to the Else branch.
                            If Mid(UCase(oChild3.name), 1, 3) = "IPI" Then

                                For Each oipi In oChild3.childNodes
                                    Console.WriteLine(oipi.name & "  " & oipi.InnerText)
                                    If UCase(oipi.name) = UCase("CST") Then
                                        Info.IPI_CST = oipi.InnerText
                                    ElseIf UCase(oipi.name) = UCase("cEnq") Then
                                        Info.IPI_CENQ = oipi.InnerText
                                    ElseIf UCase(oipi.name) = UCase("pIPI") Then
                                        Info.IPI_Aliq = Replace(oipi.InnerText, ".", ",")
                                    ElseIf UCase(oipi.name) = UCase("vIPI") Then
                                        Info.IPI_Vlr = Replace(oipi.InnerText, ".", ",")
                                    End If
                                Next
                            Else
                                ' Handles IPI fields placed directly under the IPI element, using
                                ' the same name checks and comma replacement as the nested case.
                                Console.WriteLine(oChild3.name & "  " & oChild3.InnerText)
                                If UCase(oChild3.name) = UCase("CST") Then
                                    Info.IPI_CST = oChild3.InnerText
                                ElseIf UCase(oChild3.name) = UCase("cEnq") Then
                                    Info.IPI_CENQ = oChild3.InnerText
                                ElseIf UCase(oChild3.name) = UCase("pIPI") Then
                                    Info.IPI_Aliq = Replace(oChild3.InnerText, ".", ",")
                                ElseIf UCase(oChild3.name) = UCase("vIPI") Then
                                    Info.IPI_Vlr = Replace(oChild3.InnerText, ".", ",")
                                End If
                            End If

                        Next
                    ElseIf UCase(oImposto.name) = "II" Then
                        ' The II group is only printed; nothing from it is stored in Info.
                        For Each oIi In oImposto.childNodes
                            Console.WriteLine(oIi.name & "  " & oIi.InnerText)
                        Next
                    ElseIf UCase(oImposto.name) = "PIS" Then

                        For Each oChild3 In oImposto.childNodes

                            ' Any child whose name starts with "PIS", such as "PISAliq", is
                            ' entered, and its CST, base, rate and amount are stored. As with
                            ' ICMS, a later matching wrapper overwrites an earlier one.
                            If Mid(UCase(oChild3.name), 1, 3) = "PIS" Then

                                For Each opis In oChild3.childNodes
                                    Console.WriteLine(opis.name & "  " & opis.InnerText)
                                    If UCase(opis.name) = UCase("CST") Then
                                        Info.PIS_CST = opis.InnerText
                                    ElseIf UCase(opis.name) = UCase("vBC") Then
                                        Info.PIS_VBC = Replace(opis.InnerText, ".", ",")
                                    ElseIf UCase(opis.name) = UCase("pPIS") Then
                                        Info.PIS_Aliq = Replace(opis.InnerText, ".", ",")
                                    ElseIf UCase(opis.name) = UCase("vPIS") Then
                                        Info.PIS_VLr = Replace(opis.InnerText, ".", ",")

                                    End If
                                Next
                            End If

                        Next

                    ElseIf UCase(oImposto.name) = "COFINS" Then

                        For Each oChild3 In oImposto.childNodes

                            ' Six-letter prefix test for COFINS wrappers such as "COFINSAliq". A
                            ' group with no such wrapper leaves the COFINS_ fields at their
                            ' defaults.
                            If Mid(UCase(oChild3.name), 1, 6) = "COFINS" Then

                                For Each ocofins In oChild3.childNodes
                                    Console.WriteLine(ocofins.name & "  " & ocofins.InnerText)
                                    If UCase(ocofins.name) = UCase("CST") Then
                                        Info.COFINS_CST = ocofins.InnerText
                                    ElseIf UCase(ocofins.name) = UCase("vBC") Then
                                        Info.COFINS_VBC = Replace(ocofins.InnerText, ".", ",")
                                    ElseIf UCase(ocofins.name) = UCase("pCOFINS") Then
                                        Info.COFINS_pCOFINS = Replace(ocofins.InnerText, ".", ",")
                                    ElseIf UCase(ocofins.name) = UCase("vCOFINS") Then
                                        Info.COFINS_vCOFINS = Replace(ocofins.InnerText, ".", ",")
                                    End If
                                Next
                            End If

                        Next

                    End If
                Next

            End If

        Next

        ' The record is appended only after every child has been walked. If an exception escapes
        ' the loops, this item is not added to Det.
        _NFE.Det.Add(Info)
    End Sub

End Class
