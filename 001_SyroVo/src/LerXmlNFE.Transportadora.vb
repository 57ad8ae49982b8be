' Reads the transport section of an NF-e XML node into _NFE.Tranp: the freight mode, the carrier's
' name, registration, CNPJ, address, town and state, and the volume count, kind and weights. Each
' child is printed to the console and then matched by its upper-cased name, so tag case does not
' matter. Children with other names are skipped.
Imports System.Xml

Partial Public Class LerXmlNFE
    
#Region "Transportadora"

    Private Sub PegarInfTransp(ByVal oChild0 As XmlNode)
        For Each iChild0 As Object In oChild0.ChildNodes
            Console.WriteLine(iChild0.name & " " & iChild0.InnerText)
            ' The three Select blocks test the same name, so at most one of them acts on any given
            ' child.
            Select Case UCase(iChild0.name)
                Case UCase("modFrete")
                    ' CInt throws if the text is not numeric.
                    _NFE.Tranp.modFrete = CInt(iChild0.InnerText)
            End Select
            Select Case UCase(iChild0.name)
                Case UCase("transporta")
                    For Each iTransp As Object In iChild0.childNodes()
                        Console.WriteLine(iTransp.name & "  " & iTransp.InnerText)
                        Select Case UCase(iTransp.name)
                            Case UCase("xNome")
                                _NFE.Tranp.xRazSoc = iTransp.InnerText
                            Case UCase("ie")
                                _NFE.Tranp.IE = iTransp.InnerText
                            Case UCase("cnpj")
                                _NFE.Tranp.CNPJ = iTransp.InnerText
                            Case UCase("xender")
                                _NFE.Tranp.xEnder = iTransp.InnerText
                            Case UCase("xmun")
                                _NFE.Tranp.xMun = iTransp.InnerText
                            Case UCase("uf")
                                _NFE.Tranp.UF = iTransp.InnerText
                        End Select
                    Next
            End Select
            Select Case UCase(iChild0.name)
                Case UCase("vol")
                    ' Each vol child overwrites the same fields, so with several vol elements the
                    ' last one's values remain.
                    For Each iVol As Object In iChild0.childNodes
                        Console.WriteLine(iVol.name & "  " & iVol.InnerText)
                        Select Case UCase(iVol.name)
                            Case UCase("qvol")
                                _NFE.Tranp.QtdVol = CInt(iVol.InnerText)
                            Case UCase("esp")
                                _NFE.Tranp.xEspecie = iVol.InnerText
                            Case UCase("PesoL")
                                ' CDec parses using the current culture. The dot is swapped for a
                                ' comma so that, in a comma-decimal culture, "12.500" becomes
                                ' "12,500" and parses as 12.5.
                                _NFE.Tranp.PesLiq = CDec(Replace(iVol.InnerText, ".", ","))
                            Case UCase("PesoB")
                                _NFE.Tranp.PesBrt = CDec(Replace(iVol.InnerText, ".", ","))
                        End Select
                    Next
            End Select
        Next
    End Sub

#End Region

End Class
