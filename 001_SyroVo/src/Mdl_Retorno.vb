Imports System.Xml

''' <summary>
''' Reads a SEFAZ reply into vretConsReciNFe. The fields ending in 1 come from the reply's own
''' element (for a batch, nRec1 from infRec); the others from the inner infProt, infCanc, infInut,
''' infEvento or infCons; infCad holds the taxpayer found by the cadastro query.
''' </summary>
Module Mdl_Retorno

    Structure TP_InfCad
        Dim xNome As String
        Dim CNPJ As String
        Dim xRegApur As String
    End Structure

    Structure TP_RetConsReciNFe
        Dim cStat1 As String
        Dim xMotivo1 As String
        Dim nRec1 As String
        Dim cStat As Integer
        Dim xMotivo As String
        Dim chNFe As String
        Dim dhRecbto As String
        Dim nProt As String
        Dim infCad As TP_InfCad
    End Structure

    Public vretConsReciNFe As TP_RetConsReciNFe

    Public Sub LedadosXML_fromSTR(ByVal strXML As String)
        Dim doc As New XmlDocument
        doc.LoadXml(strXML)
        vretConsReciNFe = New TP_RetConsReciNFe
        ' Only elements without child elements carry values.
        For Each no As XmlNode In doc.SelectNodes("//*[not(*)]")
            Dim pai As String = no.ParentNode.LocalName
            If no.ParentNode Is doc.DocumentElement OrElse pai = "infRec" Then
                Select Case no.LocalName
                    Case "cStat" : vretConsReciNFe.cStat1 = no.InnerText
                    Case "xMotivo" : vretConsReciNFe.xMotivo1 = no.InnerText
                    Case "nRec" : vretConsReciNFe.nRec1 = no.InnerText
                    Case "chNFe" : vretConsReciNFe.chNFe = no.InnerText
                End Select
            ElseIf pai = "infCad" Then
                Select Case no.LocalName
                    Case "xNome" : vretConsReciNFe.infCad.xNome = no.InnerText
                    Case "CNPJ" : vretConsReciNFe.infCad.CNPJ = no.InnerText
                    Case "xRegApur" : vretConsReciNFe.infCad.xRegApur = no.InnerText
                End Select
            ElseIf pai.StartsWith("inf") Then
                Select Case no.LocalName
                    Case "cStat" : vretConsReciNFe.cStat = no.InnerText
                    Case "xMotivo" : vretConsReciNFe.xMotivo = no.InnerText
                    Case "chNFe" : vretConsReciNFe.chNFe = no.InnerText
                    Case "dhRecbto", "dhRegEvento" : vretConsReciNFe.dhRecbto = no.InnerText
                    Case "nProt" : vretConsReciNFe.nProt = no.InnerText
                End Select
            End If
        Next
    End Sub

End Module
