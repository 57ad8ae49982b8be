' Draws a portrait DANFE through a PrintDocument. The caller fills the public data holders and the
' item list, VisualizarImpressao starts printing or the preview, and each PrintPage event draws
' one page. BeginPrint resets the item cursor and the page counter before every pass. Every page
' repeats the issuer, key and nature header; items then fill rows down to a footer line, and the
' complementary information box appears only on the last page.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

''' <summary>
''' Portrait DANFE filled by Print_Danfe. VisualizarImpressao shows the pages in this form when
''' _Preview is set; otherwise it prints them on the printer named by _PrintDefault, or on the
''' default printer when that is empty.
''' </summary>
Public Class Nfe_ImprimirDanfeRetrato
    Inherits Form

    ''' <summary>
    ''' EMITENTE prints as "0 - EMITENTE" under FRETE POR CONTA, and any other value prints as "1 -
    ''' DESTINATÁRIO".
    ''' </summary>
    Public Enum TipoTransportadora_Retrato
        EMITENTE
        DESTINATARIO
    End Enum

    Public Class DEmitente_Retrato
        Public NOME, MUNICIPIO, UF, ENDERECO_COMPLETO, CNPJ, CEP, IE, IESUBS, TELEFONE As String
    End Class

    ''' <summary>
    ''' A TIPONOTA_NFE of 1 prints "1 - SAÍDA", and every other value, 0 included, prints "0 -
    ''' ENTRADA".
    ''' </summary>
    Public Class DDadosNfe_Retrato
        Public IMP_DV, CHAVEACESSO_NFE, NUMERO_NFE, NATUREZA_NFE, PROTOCOLO_NFE As String
        Public TIPONOTA_NFE As Integer
    End Class

    Public Class DDestinatario_Retrato
        Public CEP, CNPJ, ENDERECO, BAIRRO, IE, NOME, TELEFONE, UF, MUNICIPIO As String
    End Class

    Public Class DDataeHora_Retrato
        Public DATA_EMISSAO, DATA_ENTRADA_SAIDA, HORA_ENTRADA_SAIDA As String
    End Class

    Public Class DTransportadora_Retrato
        Public CEP, CNPJ, CODIGO_ANTT, ENDERECO, ESPECIE, IE, MARCA, MUNICIPIO, NOME, NUMERO, PESOBRUTO, PESOLIQUIDO, PLACA_VEICULO, QUANTIDADE, UF, UF_PLACA As String
        Public TIPO_PAGAMENTO As TipoTransportadora_Retrato
    End Class

    Public Class DValores_Retrato
        Public BASE_CALCULO_ICMS, BASE_CALCULO_ICMS_SUBS, DESCONTO, OUTRAS_DESPESAS, VALOR_FRETE, VALOR_ICMS, VALOR_ICMS_SUBS, VALOR_IPI, VALOR_SEGURO, VALOR_TOTAL_NOTA, VALOR_TOTAL_PRODUTOS As String
    End Class

    Public Class DISSQN_Retrato
        Public BASE_CALCULO_ISSQN, IM, VALOR_TOTAL_SERVICOS, VALOR_ISSQN As String
    End Class

    Public Class DINFOCOMPLEMENTAR_Retrato
        Public DADOSADIC As String
    End Class

    Public Class DFaturamento_Retrato
        Public Faturamento As String
    End Class

    ''' <summary>
    ''' These holders start as Nothing and are all read on the first page. Each must therefore be
    ''' assigned before VisualizarImpressao, or drawing throws a NullReferenceException.
    ''' </summary>
    Public Identificacao_Emitente As DEmitente_Retrato
    Public Dados_Nfe As DDadosNfe_Retrato
    Public Identificacao_Destinatario As DDestinatario_Retrato
    Public Data_Hora As DDataeHora_Retrato
    Public Identificacao_Transportadora As DTransportadora_Retrato
    Public Valores_Nota As DValores_Retrato
    Public Valores_ISSQN As DISSQN_Retrato
    Public InformacoesComplementares As DINFOCOMPLEMENTAR_Retrato
    Public Faturamento As DFaturamento_Retrato
    ''' <summary>
    ''' Unlike the holders above, this list is created here. Items print in list order, and an empty
    ''' list still gives one page with the column headers and the footer box.
    ''' </summary>
    Public AddProdutosDanfe As New List(Of ProdutoDanfe_Retrato)

    Private WithEvents Documento As New PrintDocument
    ''' <summary>
    ''' Index of the next item to draw. It is kept between PrintPage calls so that each page resumes
    ''' where the previous one stopped.
    ''' </summary>
    Private ProximoItem As Integer
    Private Pagina As Integer
    Private ReadOnly Fonte As New Font("Arial", 7)
    Private ReadOnly Titulo As New Font("Arial", 5)
    Private ReadOnly Linha As New StringFormat(StringFormatFlags.NoWrap)
    ''' <summary>
    ''' PrintPage sets g and y, and Campo draws at y without moving it, so every caller must advance
    ''' y itself after each row.
    ''' </summary>
    Private g As Graphics
    Private y As Single

    Public Sub VisualizarImpressao()
        Documento.DocumentName = "DANFE " & Dados_Nfe.CHAVEACESSO_NFE
        If _Preview Then
            Me.Text = Documento.DocumentName
            Me.WindowState = FormWindowState.Maximized
            Me.Controls.Add(New PrintPreviewControl With {.Document = Documento, .Dock = DockStyle.Fill})
            Me.ShowDialog()
        Else
            If _PrintDefault <> "" Then Documento.PrinterSettings.PrinterName = _PrintDefault
            Documento.Print()
        End If
    End Sub

    ''' <summary>
    ''' The reset is needed because the preview control may render the document more than once.
    ''' Without it a later pass would start past the last item and number its pages after the
    ''' earlier ones.
    ''' </summary>
    Private Sub Documento_BeginPrint(sender As Object, e As PrintEventArgs) Handles Documento.BeginPrint
        ProximoItem = 0
        Pagina = 0
    End Sub

    ''' <summary>
    ''' Draws a labelled box at the current line, x and w in points.
    ''' </summary>
    Private Sub Campo(ByVal rotulo As String, ByVal valor As String, ByVal x As Single, ByVal w As Single, Optional ByVal h As Single = 22)
        ' The label is drawn in the 5-point font at the top left. The value wraps inside a
        ' rectangle that starts 8 points down, and text beyond h minus 8 is clipped.
        g.DrawRectangle(Pens.Black, x, y, w, h)
        g.DrawString(rotulo, Titulo, Brushes.Black, x + 2, y + 1)
        g.DrawString(valor, Fonte, Brushes.Black, New RectangleF(x + 2, y + 8, w - 4, h - 8))
    End Sub

    Private Sub Documento_PrintPage(sender As Object, e As PrintPageEventArgs) Handles Documento.PrintPage
        ' Drawn in points (the page bounds come in hundredths of an inch). Mono places text by the
        ' world transform alone, whatever the page unit: the printer's page is in points, the preview's
        ' in hundredths of an inch, which the world transform scales to points.
        g = e.Graphics
        If Documento.PrintController.IsPreview Then g.ScaleTransform(100 / 72, 100 / 72) Else g.PageUnit = GraphicsUnit.Point
        ' Bounds arrive in hundredths of an inch. Multiplying by 0.72 converts to points and 0.36
        ' gives half of that, so a 100-unit left margin yields esq = 36 points.
        Dim esq As Single = e.MarginBounds.Left * 0.36F
        ' Page width in points less esq on each side: an 850-unit page with esq 36 gives 612 - 72
        ' = 540.
        Dim larg As Single = e.PageBounds.Width * 0.72F - 2 * esq
        y = e.MarginBounds.Top * 0.36F
        Pagina += 1

        With Identificacao_Emitente
            Campo("EMITENTE", .NOME & vbNewLine & .ENDERECO_COMPLETO & " - " & .MUNICIPIO & " - " & .UF & " CEP " & .CEP & " Fone " & .TELEFONE, esq, larg * 0.45, 50)
        End With
        With Dados_Nfe
            Campo("DANFE", IIf(.TIPONOTA_NFE = 1, "1 - SAÍDA", "0 - ENTRADA") & vbNewLine & "Nº " & .NUMERO_NFE & "  Folha " & Pagina, esq + larg * 0.45, larg * 0.15, 50)
            ' A space follows each run of four digits, so a 44-digit key prints as eleven groups
            ' with a trailing space.
            Campo("CHAVE DE ACESSO", System.Text.RegularExpressions.Regex.Replace(.CHAVEACESSO_NFE, "(\d{4})", "$1 "), esq + larg * 0.6, larg * 0.4, 50)
            y += 50
            Campo("NATUREZA DA OPERAÇÃO", .NATUREZA_NFE, esq, larg * 0.5)
            Campo("PROTOCOLO DE AUTORIZAÇÃO DE USO", .PROTOCOLO_NFE, esq + larg * 0.5, larg * 0.5)
        End With
        y += 22
        With Identificacao_Emitente
            Campo("INSCRIÇÃO ESTADUAL", .IE, esq, larg / 3)
            Campo("INSC. ESTADUAL DO SUBST. TRIB.", .IESUBS, esq + larg / 3, larg / 3)
            Campo("CNPJ", .CNPJ, esq + 2 * larg / 3, larg / 3)
        End With
        y += 30

        If Pagina = 1 Then
            With Identificacao_Destinatario
                Campo("DESTINATÁRIO / REMETENTE", .NOME, esq, larg * 0.6)
                Campo("CNPJ / CPF", .CNPJ, esq + larg * 0.6, larg * 0.25)
                Campo("DATA DA EMISSÃO", Data_Hora.DATA_EMISSAO, esq + larg * 0.85, larg * 0.15)
                y += 22
                Campo("ENDEREÇO", .ENDERECO, esq, larg * 0.45)
                Campo("BAIRRO", .BAIRRO, esq + larg * 0.45, larg * 0.25)
                Campo("CEP", .CEP, esq + larg * 0.7, larg * 0.15)
                Campo("DATA ENTRADA/SAÍDA", Data_Hora.DATA_ENTRADA_SAIDA, esq + larg * 0.85, larg * 0.15)
                y += 22
                Campo("MUNICÍPIO", .MUNICIPIO, esq, larg * 0.45)
                Campo("FONE", .TELEFONE, esq + larg * 0.45, larg * 0.2)
                Campo("UF", .UF, esq + larg * 0.65, larg * 0.05)
                Campo("INSCRIÇÃO ESTADUAL", .IE, esq + larg * 0.7, larg * 0.15)
                Campo("HORA ENTRADA/SAÍDA", Data_Hora.HORA_ENTRADA_SAIDA, esq + larg * 0.85, larg * 0.15)
            End With
            y += 30
            Campo("FATURA", Faturamento.Faturamento, esq, larg)
            y += 30
            With Valores_Nota
                Dim c1() As String = {"BASE DE CÁLC. DO ICMS", .BASE_CALCULO_ICMS, "VALOR DO ICMS", .VALOR_ICMS, "BASE DE CÁLC. ICMS ST", .BASE_CALCULO_ICMS_SUBS, "VALOR DO ICMS ST", .VALOR_ICMS_SUBS, "VALOR TOTAL DOS PRODUTOS", .VALOR_TOTAL_PRODUTOS}
                Dim c2() As String = {"VALOR DO FRETE", .VALOR_FRETE, "VALOR DO SEGURO", .VALOR_SEGURO, "DESCONTO", .DESCONTO, "OUTRAS DESPESAS", .OUTRAS_DESPESAS, "VALOR DO IPI", .VALOR_IPI}
                ' c1 and c2 alternate label and value, so entry 2*i is the label of box i and
                ' entry 2*i+1 is its value. Each box takes a fifth of larg.
                For i As Integer = 0 To 4
                    Campo(c1(2 * i), c1(2 * i + 1), esq + i * larg / 5, larg / 5)
                Next
                y += 22
                For i As Integer = 0 To 4
                    Campo(c2(2 * i), c2(2 * i + 1), esq + i * larg / 5, larg / 5)
                Next
                y += 22
                Campo("VALOR TOTAL DA NOTA", .VALOR_TOTAL_NOTA, esq + 4 * larg / 5, larg / 5)
            End With
            y += 30
            With Identificacao_Transportadora
                Campo("TRANSPORTADOR / VOLUMES", .NOME & "  " & .CNPJ & "  IE " & .IE & "  " & .ENDERECO & " " & .MUNICIPIO & "/" & .UF, esq, larg * 0.7)
                Campo("FRETE POR CONTA", IIf(.TIPO_PAGAMENTO = TipoTransportadora_Retrato.EMITENTE, "0 - EMITENTE", "1 - DESTINATÁRIO"), esq + larg * 0.7, larg * 0.3)
                y += 22
                Campo("QUANTIDADE / ESPÉCIE", .QUANTIDADE & " " & .ESPECIE, esq, larg / 3)
                Campo("PESO BRUTO", .PESOBRUTO, esq + larg / 3, larg / 3)
                Campo("PESO LÍQUIDO", .PESOLIQUIDO, esq + 2 * larg / 3, larg / 3)
            End With
            y += 30
        End If

        ' Item table: one line per item, continued on the next page when the space runs out.
        Dim cols() As String = {"CÓDIGO", "DESCRIÇÃO", "NCM", "CST", "CFOP", "UN", "QUANT.", "V.UNIT.", "V.TOTAL", "BC ICMS", "V.ICMS", "V.IPI", "%ICMS", "%IPI"}
        ' Each column's share of larg, in the order of cols and of v below. The fourteen shares
        ' add up to 1.00, so changing one of the three arrays means keeping the other two in step.
        Dim w() As Single = {0.08, 0.23, 0.08, 0.04, 0.05, 0.04, 0.06, 0.07, 0.07, 0.07, 0.06, 0.05, 0.05, 0.05}
        ' Page height in points, less the top offset and 60 points for the footer. An 1100-unit
        ' page with a 100-unit top margin gives 792 - 36 - 60 = 696.
        Dim rodape As Single = e.PageBounds.Height * 0.72F - e.MarginBounds.Top * 0.36F - 60
        Dim x As Single = esq
        For i As Integer = 0 To cols.Length - 1
            Campo(cols(i), "", x, w(i) * larg, 10)
            x += w(i) * larg
        Next
        y += 10
        ' The test runs before each row, so the last row on a page may start just above rodape and
        ' end 12 points lower; a row is never split across pages.
        Do While ProximoItem < AddProdutosDanfe.Count AndAlso y < rodape
            With AddProdutosDanfe(ProximoItem)
                Dim v() As String = {.DCodigoProd, .DDescricao, .DNCM, .DCST, .DCFOP, .DUNID, .DQT, .DVALORUNI, .DVALORTOTAL, .DBCALC_ICMS, .DVALORICMS, .DVALORIPI, .DALIQUOTAICMS, .DALIQUOTAIPI}
                x = esq
                For i As Integer = 0 To v.Length - 1
                    ' Linha's NoWrap flag keeps each cell on one line, clipped to its column width
                    ' less 2 points.
                    g.DrawString(v(i), Fonte, Brushes.Black, New RectangleF(x + 1, y, w(i) * larg - 2, 12), Linha)
                    x += w(i) * larg
                Next
            End With
            y += 12
            ProximoItem += 1
        Loop
        ' A True value makes the document raise PrintPage again, which starts a new page at
        ' ProximoItem.
        e.HasMorePages = ProximoItem < AddProdutosDanfe.Count
        If Not e.HasMorePages Then
            ' The footer is pinned 5 points below rodape, however far down the items reached.
            y = rodape + 5
            Campo("INFORMAÇÕES COMPLEMENTARES", InformacoesComplementares.DADOSADIC, esq, larg, 50)
        End If
    End Sub

End Class

''' <summary>
''' One item line of the DANFE, already formatted as text.
''' </summary>
Public Class ProdutoDanfe_Retrato
    ''' <summary>
    ''' Each value is drawn exactly as stored, because the form does no number formatting.
    ''' </summary>
    Public DCodigoProd, DDescricao, DNCM, DCST, DCFOP, DUNID, DQT, DVALORUNI, DVALORTOTAL, DBCALC_ICMS, DVALORICMS, DBCALC_ICMS_ST, DVALORICMS_ST, DALIQUOTAICMS, DVALORIPI, DALIQUOTAIPI As String
End Class
