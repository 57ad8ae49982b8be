' Copies the child elements of one XML node into the fields of _NFE.Dest and its Endereco,
' matching names case-insensitively and echoing each name and text to the console.
Imports System
Imports System.Xml
Imports System.Xml.XPath

Imports System.Security.Cryptography.X509Certificates
Imports System.Runtime.InteropServices


Partial Public Class LerXmlNFE

	''' <summary>
	''' Elements with unmatched names are printed but ignored, and a repeated element overwrites the
	''' earlier value.
	''' </summary>
	Private Sub PegarInfDest(ByVal oChild0 As XmlNode)

		Dim oChild1 As XmlNode
		' Typed as Object, so Cst.name is late-bound and still finds XmlNode.Name.
		Dim Cst As Object
		For Each oChild1 In oChild0.ChildNodes
			If UCase(oChild1.Name) = "ENDERDEST" Then
				For Each Cst In oChild1.ChildNodes
					Console.WriteLine(Cst.name & "  -  " & Cst.InnerText)

					Select Case UCase(Cst.name)
						Case UCase("xLgr")
							_NFE.Dest.Endereco.sLgr = Cst.InnerText
						Case UCase("nro")
							_NFE.Dest.Endereco.nro = Cst.InnerText
						Case UCase("xBairro")
							_NFE.Dest.Endereco.sBairro = Cst.InnerText
						Case UCase("cMun")
							_NFE.Dest.Endereco.cMun = Cst.InnerText
						Case UCase("xMun")
							_NFE.Dest.Endereco.sMun = Cst.InnerText
						Case UCase("UF")
							_NFE.Dest.Endereco.UF = Cst.InnerText
						Case UCase("CEP")
							_NFE.Dest.Endereco.CEP = Cst.InnerText
						Case UCase("cPais")
							_NFE.Dest.Endereco.cPais = Cst.InnerText
						Case UCase("xPais")
							_NFE.Dest.Endereco.sPais = Cst.InnerText
						Case UCase("fone")
							' fone sits inside the address element but is stored on Dest, not
							' Endereco.
							_NFE.Dest.sfone = Cst.InnerText
					End Select
				Next
			Else
				Console.WriteLine(oChild1.Name & "  -  " & oChild1.InnerText)
				' Uppercasing makes email match the "EMAIL" case.
				Select Case UCase(oChild1.Name)
					Case "CNPJ"
						_NFE.Dest.sCNPJ = oChild1.InnerText
					Case UCase("xNome")
						_NFE.Dest.sRazSoc = oChild1.InnerText
					Case UCase("xFant")
						_NFE.Dest.sFant = oChild1.InnerText
					Case "IE"
						_NFE.Dest.sIE = oChild1.InnerText
					Case "EMAIL"
						_NFE.Dest.Email = oChild1.InnerText
				End Select
			End If
		Next

	End Sub


End Class
