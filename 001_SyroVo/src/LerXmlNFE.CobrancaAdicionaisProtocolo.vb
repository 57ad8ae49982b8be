' Reads the billing, additional-information and authorisation-protocol sections of an XML document
' into the shared _NFE object held by LerXmlNFE, with one method for each section. Each method
' walks the direct children of the node it is passed and writes every child's name and text to the
' console. It then copies the text of each recognised element into the matching _NFE field.
' Unrecognised elements are echoed but otherwise ignored. Nodes are handled as late-bound Object
' values.
Imports System.Xml
Partial Public Class LerXmlNFE

    Private Sub PegarInfCobr(ByVal oChild0 As XmlNode)
        Dim oNode As Object
        Dim oChild As Object
        For Each oNode In oChild0.ChildNodes
            Console.WriteLine(oNode.name & "  " & oNode.InnerText)
            ' Names are upper-cased before comparison, so fat, FAT and Fat all match. A second fat
            ' element overwrites the earlier Fat values, while every dup element adds one more
            ' parcel.
            Select Case UCase(oNode.name)
                Case "FAT"
                    For Each oChild In oNode.childNodes
                        Console.WriteLine(oChild.name & "  " & oChild.InnerText)
                        Select Case UCase(oChild.name)
                            Case UCase("nfat")
                                _NFE.Fat.nFat = oChild.InnerText
                            Case UCase("vOrig")
                                ' Decimal points become commas, so 150.75 is stored as 150,75.
                                _NFE.Fat.vOrig = oChild.InnerText.Replace(".", ",")
                            Case UCase("vLiq")
                                _NFE.Fat.vLiq = oChild.InnerText.Replace(".", ",")
                        End Select
                    Next
                Case "DUP"
                    ' Creating a new instance for each dup keeps each parcel's values separate. A
                    ' dup with no recognised children still adds an entry whose fields are unset.
                    Dim cDup As New TP_Duplicatas
                    For Each oChild In oNode.childNodes
                        Console.WriteLine(oChild.name & "  " & oChild.InnerText)
                        Select Case UCase(oChild.name)
                            Case UCase("nDup")
                                cDup.snDup = oChild.InnerText
                            Case UCase("dVenc")
                                cDup.dVenc = oChild.InnerText
                            Case UCase("vDup")
                                cDup.vDup = oChild.InnerText.Replace(".", ",")
                        End Select
                    Next
                    _NFE.Fat.Parcelas1.Add(cDup)
            End Select
        Next
    End Sub



    Private Sub PegarInfAdic(ByVal oChild0 As XmlNode)
        Dim oNode As Object
        For Each oNode In oChild0.ChildNodes
            Console.WriteLine(oNode.name & "  " & oNode.InnerText)
            ' Unlike PegarInfCobr, this check is case-sensitive. If several infCpl elements
            ' appear, the last one wins.
            If oNode.name = "infCpl" Then
                _NFE.InfAdd.InfCPL = oNode.InnerText
            End If
        Next
    End Sub



    Private Sub PegarInfProt(ByVal oChild0 As XmlNode)
        Dim oNode As Object
        Dim oChild As Object
        For Each oNode In oChild0.ChildNodes
            Console.WriteLine(oNode.name & "  " & oNode.InnerText)
            ' Only the children of infProt are read into _NFE.Prot, and their names must match
            ' exactly, including case.
            If oNode.name = "infProt" Then
                For Each oChild In oNode.childNodes
                    Console.WriteLine(oChild.name & "  " & oChild.InnerText)
                    If oChild.name = "tpAmb" Then
                        _NFE.Prot.tpAmb = oChild.InnerText
                    ElseIf oChild.name = "verAplic" Then
                        _NFE.Prot.VerAplic = oChild.InnerText
                    ElseIf oChild.name = "chNFe" Then
                        _NFE.Prot.chNFe = oChild.InnerText
                    ElseIf oChild.name = "dhRecbto" Then
                        _NFE.Prot.dhRecbto = oChild.InnerText
                    ElseIf oChild.name = "nProt" Then
                        _NFE.Prot.nprot = oChild.InnerText
                    ElseIf oChild.name = "digVal" Then
                        _NFE.Prot.digVal = oChild.InnerText
                    ElseIf oChild.name = "cStat" Then
                        _NFE.Prot.cStat = oChild.InnerText
                    ElseIf oChild.name = "xMotivo" Then
                        _NFE.Prot.xMotivo = oChild.InnerText
                    End If
                Next
            End If
        Next
    End Sub

End Class
