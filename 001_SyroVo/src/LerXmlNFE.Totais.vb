' Copies the invoice totals from an XML node into _NFE.Total. PegarInfTotal looks for a direct
' child named ICMSTOT, matching in any letter case, and walks that child's own children. Each
' recognised tag is mapped to one Total field. The value is stored as text with every dot replaced
' by a comma. Tags that are absent leave their field unchanged.
Imports System.Xml

Partial Public Class LerXmlNFE

    ''' <summary>
    ''' Only direct children of oChild0 are searched, so an ICMSTOT nested deeper is missed; if
    ''' several ICMSTOT children exist, later ones overwrite earlier values.
    ''' </summary>
    Private Sub PegarInfTotal(ByVal oChild0 As XmlNode)
        For Each oChild In oChild0.ChildNodes
            If UCase(oChild.name) = "ICMSTOT" Then
                For Each RsICMSTOT In oChild.childNodes
                    ' Each child's name and text is echoed to the console, including tags not
                    ' mapped below.
                    Console.WriteLine(RsICMSTOT.name & "  " & RsICMSTOT.InnerText)
                    ' Names are compared upper-cased, so vBC and VBC both match; unlisted tags
                    ' fall through and are ignored.
                    If UCase(RsICMSTOT.name) = UCase("vbc") Then
                        ' The text is not validated; for example, 1500.00 is stored as 1500,00.
                        _NFE.Total.VlBCIcms = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vICMS") Then
                        _NFE.Total.VlIcms = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vBCST") Then
                        _NFE.Total.vlBCST = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vST") Then
                        _NFE.Total.vlIcmsST = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vProd") Then
                        _NFE.Total.vlProd = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vSeg") Then
                        _NFE.Total.vlSeg = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vDesc") Then
                        _NFE.Total.vlDesc = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vII") Then
                        _NFE.Total.vlII = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vIPI") Then
                        _NFE.Total.vlIPI = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vFrete") Then
                        _NFE.Total.vlFrete = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vPIS") Then
                        _NFE.Total.VlPis = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vCOFINS") Then
                        _NFE.Total.VlCofins = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vOutro") Then
                        _NFE.Total.vlOutros = Replace(RsICMSTOT.InnerText, ".", ",")
                    ElseIf UCase(RsICMSTOT.name) = UCase("vNF") Then
                        _NFE.Total.VlTotNF = Replace(RsICMSTOT.InnerText, ".", ",")
                    End If

                Next

            End If
        Next
    End Sub

End Class
