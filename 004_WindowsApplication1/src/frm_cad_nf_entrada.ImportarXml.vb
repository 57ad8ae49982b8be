' Imports an XML invoice file into the entry form. The file button fills the path box, and the
' import button picks one of four import routines from vBandeira. Each routine loads the file
' through Ler_Arquivo_Xml, fills the header boxes and looks up the supplier by CNPJ with a
' parameterised ADODB command from Comando_Pesquisa. It then walks the item rows, filling the item
' boxes and calling Gravar_Produto once per row. The routines are identical except for the DataSet
' table position that holds the item rows, and they share vPesquisa0, vContador, vNCM and TBPesq
' with the rest of the form.
Option Explicit On

Imports System.Windows.Forms

Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the first column of the grid's current row into txt_id_interno_venda, passing through
    ''' the shared vPesquisa0.
    ''' </summary>
    Private Sub dbg_item_venda_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_item_venda.CellContentDoubleClick
        vPesquisa0 = dbg_item_venda.Item(0, dbg_item_venda.CurrentRow.Index).Value
        Me.txt_id_interno_venda.Text = vPesquisa0
    End Sub

    ''' <summary>
    ''' An empty path box makes the click do nothing, so no routine runs without a file to read.
    ''' </summary>
    Private Sub bt_importar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_importar.Click

        If (Me.txt_arquivo_xml.Text = "") Then
        Else

            ' Any vBandeira other than Romanzza, Celmar or Italinea ends with IMPORTAR_NFE_OUTROS.
            ' Italinea runs only IMPORTAR_NFE_ITALINEA.
            Select Case vBandeira
                Case "Romanzza"
                    Call IMPORTAR_NFE_ROMANZZA()
                Case "Celmar"
                    Call IMPORTAR_NFE_CELMAR()
                Case Else
                    If vBandeira = "Italinea" Then
                        Call IMPORTAR_NFE_ITALINEA()
                    Else
                        Call IMPORTAR_NFE_OUTROS()
                    End If
            End Select

        End If


    End Sub

    ''' <summary>
    ''' Fills the caller's DataSet from the path in txt_arquivo_xml. ReadXml infers the schema,
    ''' creating one table per repeating or nested element in document order, so the numeric table
    ''' positions used by the import routines depend on the layout of the file. With
    ''' DtdProcessing.Prohibit, a file containing a DOCTYPE throws instead of loading, and with no
    ''' resolver no external resource is fetched. Using closes the file even when reading throws.
    ''' </summary>
    Private Sub Ler_Arquivo_Xml(ByVal vXTabla As DataSet)
        Dim vConfig As New System.Xml.XmlReaderSettings
        vConfig.DtdProcessing = System.Xml.DtdProcessing.Prohibit
        vConfig.XmlResolver = Nothing
        Using vLeitor As System.Xml.XmlReader = System.Xml.XmlReader.Create(Me.txt_arquivo_xml.Text, vConfig)
            vXTabla.ReadXml(vLeitor)
        End Using
    End Sub

    ''' <summary>
    ''' Builds a text command on the shared Conexao whose single ? placeholder is bound to vValor,
    ''' so the value is never spliced into the SQL text. The parameter size is the value's length
    ''' plus one: a 14-character CNPJ gives size 15, and an empty string gives size 1.
    ''' </summary>
    Private Function Comando_Pesquisa(ByVal vSql As String, ByVal vValor As String) As ADODB.Command
        Dim vComando As New ADODB.Command
        vComando.ActiveConnection = Conexao
        vComando.CommandType = ADODB.CommandTypeEnum.adCmdText
        vComando.CommandText = vSql
        vComando.Parameters.Append(vComando.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(vValor) + 1, vValor))
        Comando_Pesquisa = vComando
    End Function

    ''' <summary>
    ''' Fills the header from fixed table positions: the id at table 2, nNf and dEmi at table 3, and
    ''' the supplier CNPJ at table 4. Item rows are read from table 8.
    ''' </summary>
    Private Sub IMPORTAR_NFE_ITALINEA()

        Dim vXTabla As New DataSet
        Dim vIndi As Integer

        Call Ler_Arquivo_Xml(vXTabla)
        Me.txt_chave_acesso.Text = vXTabla.Tables().Item(2).Rows(0).Item("id").ToString
        Me.txt_n_nota_fiscal.Text = vXTabla.Tables().Item(3).Rows(0).Item("nNf").ToString
        ' Pads the invoice number to nine digits, e.g. "1234" becomes "000001234".
        Me.txt_n_nota_fiscal.Text = Me.txt_n_nota_fiscal.Text.PadLeft(9, "0")
        ' CDate parses the dEmi text with the current culture's date rules and throws if it
        ' cannot.
        Me.dt_emissao.Value = CDate(vXTabla.Tables().Item(3).Rows(0).Item("dEmi").ToString)

        vPesquisa0 = vXTabla.Tables().Item(4).Rows(0).Item("CNPJ").ToString

        TBPesq = New ADODB.Recordset
        ' A client-side cursor is what makes RecordCount give the real row count. A server-side
        ' cursor can report -1, which would fail the > 0 test even when the supplier exists.
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Pesquisa("Select * from fornecedor where cnpj = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            Me.txt_fornecedor.Text = TBPesq.Fields!id_fornecedor.Value
            Me.cmb_fornecedor.Text = TBPesq.Fields!razao_social.Value
        Else
            ' An unknown CNPJ stops the import before any item is saved, leaving the header boxes
            ' already filled.
            MsgBox("Fornecedor não cadastrado. Cadastre-o", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If
        TBPesq.Close()

        vIndi = 0
        ' A file with no rows in table 8 gives a count of zero, so the loop is skipped and nothing
        ' is saved.
        vContador = vXTabla.Tables().Item(8).Rows.Count
        While vIndi < vContador
            ' With On Error GoTo 0, a failing statement in this loop raises its error to the
            ' caller instead of being skipped, so no item is saved with the previous item's
            ' values.
            On Error GoTo 0
            vPesquisa0 = vXTabla.Tables().Item(8).Rows(vIndi).Item("cProd").ToString
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Comando_Pesquisa("Select * from produto where codigo_produto_fornecedor = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                ' Shows the internal product id of the row whose codigo_produto_fornecedor equals
                ' the item's cProd.
                Me.txt_cod_prod.Text = TBPesq.Fields!id_produto.Value
            Else
                ' When the product is not found, the item still goes through Gravar_Produto, with
                ' "000000" as its code.
                Me.txt_cod_prod.Text = "000000"
            End If
            TBPesq.Close()
            Me.cmb_descricao_produto.Text = vXTabla.Tables().Item(8).Rows(vIndi).Item("xprod").ToString
            Me.txt_um.Text = vXTabla.Tables().Item(8).Rows(vIndi).Item("uCom").ToString
            Me.txt_quantidade.Text = vXTabla.Tables().Item(8).Rows(vIndi).Item("qCom").ToString
            Me.txt_vlr_unitario.Text = vXTabla.Tables().Item(8).Rows(vIndi).Item("vUnCom").ToString
            Me.txt_vlr_total.Text = vXTabla.Tables().Item(8).Rows(vIndi).Item("vProd").ToString
            ' vNCM is a shared variable rather than a box, so it carries the current item's NCM to
            ' Gravar_Produto along with the boxes.
            vNCM = vXTabla.Tables().Item(8).Rows(vIndi).Item("NCM").ToString

            ' Advancing the index before the save does not change what is saved, because the boxes
            ' and vNCM were already set from row vIndi.
            vIndi = vIndi + 1
            Call Gravar_Produto()
        End While



        ' The volume is the qVol of the vol table, which ReadXml names after its element. A
        ' volume read that fails is skipped and leaves the box as it was.
        On Error Resume Next
        Me.txt_quantidade_transportadora.Text = vXTabla.Tables().Item("vol").Rows(0).Item("qVol").ToString

    End Sub

    ''' <summary>
    ''' The route for every vBandeira not handled elsewhere. Header and supplier handling match the
    ''' Italinea routine, but item rows are read from table 9.
    ''' </summary>
    Private Sub IMPORTAR_NFE_OUTROS()

        Dim vXTabla As New DataSet
        Dim vIndi As Integer

        Call Ler_Arquivo_Xml(vXTabla)
        Me.txt_chave_acesso.Text = vXTabla.Tables().Item(2).Rows(0).Item("id").ToString
        Me.txt_n_nota_fiscal.Text = vXTabla.Tables().Item(3).Rows(0).Item("nNf").ToString
        Me.txt_n_nota_fiscal.Text = Me.txt_n_nota_fiscal.Text.PadLeft(9, "0")
        Me.dt_emissao.Value = CDate(vXTabla.Tables().Item(3).Rows(0).Item("dEmi").ToString)

        vPesquisa0 = vXTabla.Tables().Item(4).Rows(0).Item("CNPJ").ToString

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Pesquisa("Select * from fornecedor where cnpj = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            Me.txt_fornecedor.Text = TBPesq.Fields!id_fornecedor.Value
            Me.cmb_fornecedor.Text = TBPesq.Fields!razao_social.Value
        Else
            MsgBox("Fornecedor não cadastrado. Cadastre-o", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If
        TBPesq.Close()

        vIndi = 0
        ' Rows of table 9 are the items, and the loop saves one through Gravar_Produto per row.
        vContador = vXTabla.Tables().Item(9).Rows.Count
        While vIndi < vContador
            On Error GoTo 0
            vPesquisa0 = vXTabla.Tables().Item(9).Rows(vIndi).Item("cProd").ToString
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Comando_Pesquisa("Select * from produto where codigo_produto_fornecedor = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                Me.txt_cod_prod.Text = TBPesq.Fields!id_produto.Value
            Else
                Me.txt_cod_prod.Text = "000000"
            End If
            TBPesq.Close()
            Me.cmb_descricao_produto.Text = vXTabla.Tables().Item(9).Rows(vIndi).Item("xprod").ToString
            Me.txt_um.Text = vXTabla.Tables().Item(9).Rows(vIndi).Item("uCom").ToString
            Me.txt_quantidade.Text = vXTabla.Tables().Item(9).Rows(vIndi).Item("qCom").ToString
            Me.txt_vlr_unitario.Text = vXTabla.Tables().Item(9).Rows(vIndi).Item("vUnCom").ToString
            Me.txt_vlr_total.Text = vXTabla.Tables().Item(9).Rows(vIndi).Item("vProd").ToString
            vNCM = vXTabla.Tables().Item(9).Rows(vIndi).Item("NCM").ToString

            vIndi = vIndi + 1
            Call Gravar_Produto()
        End While


        ' The volume read is optional, as in the Italinea routine, so a missing vol table leaves
        ' txt_quantidade_transportadora unchanged.
        On Error Resume Next
        Me.txt_quantidade_transportadora.Text = vXTabla.Tables().Item("vol").Rows(0).Item("qVol").ToString

    End Sub

    ''' <summary>
    ''' Same steps as the general routine, with item rows also at table 9.
    ''' </summary>
    Private Sub IMPORTAR_NFE_ROMANZZA()

        Dim vXTabla As New DataSet
        Dim vIndi As Integer

        Call Ler_Arquivo_Xml(vXTabla)
        Me.txt_chave_acesso.Text = vXTabla.Tables().Item(2).Rows(0).Item("id").ToString
        Me.txt_n_nota_fiscal.Text = vXTabla.Tables().Item(3).Rows(0).Item("nNf").ToString
        Me.txt_n_nota_fiscal.Text = Me.txt_n_nota_fiscal.Text.PadLeft(9, "0")
        Me.dt_emissao.Value = CDate(vXTabla.Tables().Item(3).Rows(0).Item("dEmi").ToString)

        vPesquisa0 = vXTabla.Tables().Item(4).Rows(0).Item("CNPJ").ToString

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Pesquisa("Select * from fornecedor where cnpj = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            Me.txt_fornecedor.Text = TBPesq.Fields!id_fornecedor.Value
            Me.cmb_fornecedor.Text = TBPesq.Fields!razao_social.Value
        Else
            MsgBox("Fornecedor não cadastrado. Cadastre-o", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If
        TBPesq.Close()

        vIndi = 0
        vContador = vXTabla.Tables().Item(9).Rows.Count
        While vIndi < vContador
            On Error GoTo 0
            vPesquisa0 = vXTabla.Tables().Item(9).Rows(vIndi).Item("cProd").ToString
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Comando_Pesquisa("Select * from produto where codigo_produto_fornecedor = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                Me.txt_cod_prod.Text = TBPesq.Fields!id_produto.Value
            Else
                Me.txt_cod_prod.Text = "000000"
            End If
            TBPesq.Close()
            Me.cmb_descricao_produto.Text = vXTabla.Tables().Item(9).Rows(vIndi).Item("xprod").ToString
            Me.txt_um.Text = vXTabla.Tables().Item(9).Rows(vIndi).Item("uCom").ToString
            Me.txt_quantidade.Text = vXTabla.Tables().Item(9).Rows(vIndi).Item("qCom").ToString
            Me.txt_vlr_unitario.Text = vXTabla.Tables().Item(9).Rows(vIndi).Item("vUnCom").ToString
            Me.txt_vlr_total.Text = vXTabla.Tables().Item(9).Rows(vIndi).Item("vProd").ToString
            vNCM = vXTabla.Tables().Item(9).Rows(vIndi).Item("NCM").ToString

            vIndi = vIndi + 1
            Call Gravar_Produto()
        End While


        On Error Resume Next
        Me.txt_quantidade_transportadora.Text = vXTabla.Tables().Item("vol").Rows(0).Item("qVol").ToString

    End Sub

    ''' <summary>
    ''' Same steps again, but the item rows sit one table further on, at position 10, so files of
    ''' this layout carry one more table before the items.
    ''' </summary>
    Private Sub IMPORTAR_NFE_CELMAR()

        Dim vXTabla As New DataSet
        Dim vIndi As Integer

        Call Ler_Arquivo_Xml(vXTabla)
        Me.txt_chave_acesso.Text = vXTabla.Tables().Item(2).Rows(0).Item("id").ToString
        Me.txt_n_nota_fiscal.Text = vXTabla.Tables().Item(3).Rows(0).Item("nNf").ToString
        Me.txt_n_nota_fiscal.Text = Me.txt_n_nota_fiscal.Text.PadLeft(9, "0")
        Me.dt_emissao.Value = CDate(vXTabla.Tables().Item(3).Rows(0).Item("dEmi").ToString)

        vPesquisa0 = vXTabla.Tables().Item(4).Rows(0).Item("CNPJ").ToString

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Pesquisa("Select * from fornecedor where cnpj = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            Me.txt_fornecedor.Text = TBPesq.Fields!id_fornecedor.Value
            Me.cmb_fornecedor.Text = TBPesq.Fields!razao_social.Value
        Else
            MsgBox("Fornecedor não cadastrado. Cadastre-o", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If
        TBPesq.Close()

        vIndi = 0
        ' Rows of table 10 are the items, and an empty table means no item is saved.
        vContador = vXTabla.Tables().Item(10).Rows.Count
        While vIndi < vContador
            On Error GoTo 0
            vPesquisa0 = vXTabla.Tables().Item(10).Rows(vIndi).Item("cProd").ToString
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Comando_Pesquisa("Select * from produto where codigo_produto_fornecedor = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                Me.txt_cod_prod.Text = TBPesq.Fields!id_produto.Value
            Else
                Me.txt_cod_prod.Text = "000000"
            End If
            TBPesq.Close()
            Me.cmb_descricao_produto.Text = vXTabla.Tables().Item(10).Rows(vIndi).Item("xprod").ToString
            Me.txt_um.Text = vXTabla.Tables().Item(10).Rows(vIndi).Item("uCom").ToString
            Me.txt_quantidade.Text = vXTabla.Tables().Item(10).Rows(vIndi).Item("qCom").ToString
            Me.txt_vlr_unitario.Text = vXTabla.Tables().Item(10).Rows(vIndi).Item("vUnCom").ToString
            Me.txt_vlr_total.Text = vXTabla.Tables().Item(10).Rows(vIndi).Item("vProd").ToString
            vNCM = vXTabla.Tables().Item(10).Rows(vIndi).Item("NCM").ToString

            vIndi = vIndi + 1
            Call Gravar_Produto()
        End While


        On Error Resume Next
        Me.txt_quantidade_transportadora.Text = vXTabla.Tables().Item("vol").Rows(0).Item("qVol").ToString

    End Sub

    ''' <summary>
    ''' Only an OK result writes the chosen path into txt_arquivo_xml. Cancelling keeps the earlier
    ''' path, and the filter limits the list to .xml files.
    ''' </summary>
    Private Sub bt_arquivo_xml_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_arquivo_xml.Click

        Dim vDialog As New OpenFileDialog
        Dim vResult As DialogResult

        Dim vAquivoXML As String


        vDialog.Title = "Abrir como"
        vDialog.FileName = "Nome do arquivo"
        vDialog.Filter = "Arquivos textos (*.xml)|*.xml"


        vResult = vDialog.ShowDialog()

        If vResult = DialogResult.OK Then
            vAquivoXML = vDialog.FileName
            Me.txt_arquivo_xml.Text = vAquivoXML
        End If

    End Sub

    ''' <summary>
    ''' Turns the typed history description into its id and its d_c flag. Empty text skips the
    ''' lookup, and an exact description match is needed.
    ''' </summary>
    Private Sub cmb_descricao_historico_conta_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao_historico_conta.LostFocus
        If Me.cmb_descricao_historico_conta.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Pesquisa("Select * from historico_conta where descricao_historico = ?", Me.cmb_descricao_historico_conta.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Me.txt_id_historico_conta.Text = TB.Fields!id_historico_conta.Value
                Me.lbl_dc.Text = TB.Fields!d_c.Value
            Else
                ' On no match, focus returns to the combo while txt_id_historico_conta and lbl_dc
                ' keep their previous values.
                MsgBox("Histórico de conta não encontrado. Verifique.", MsgBoxStyle.Information, "Informação.")
                Me.cmb_descricao_historico_conta.Focus()
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Turns the typed account description into its id, its somar_balancete flag and its expense
    ''' type, using the same client-cursor count test as the supplier lookup.
    ''' </summary>
    Private Sub cmb_descricao_conta_contabil_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao_conta_contabil.LostFocus
        If Me.cmb_descricao_conta_contabil.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Pesquisa("Select * from conta_contabil where descricao_conta_contabil = ?", Me.cmb_descricao_conta_contabil.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Me.txt_id_conta_contabil.Text = TB.Fields!id_conta_contabil.Value
                Me.lbl_lancar_balancete.Text = TB.Fields!somar_balancete.Value
                Me.cmb_tipo_despesa.Text = TB.Fields!tipo_despesa.Value
            Else
                ' On no match, focus returns to the combo and the three dependent fields keep
                ' their earlier contents.
                MsgBox("Conta contábil não encontrada. Verifique.", MsgBoxStyle.Information, "Informação")
                Me.cmb_descricao_conta_contabil.Focus()
            End If
            TB.Close()
        End If

    End Sub


    ''' <summary>
    ''' Setting MdiParent before Show opens the delete form as a child window inside frm_menu.
    ''' </summary>
    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        frm_cad_excluir_nf_entrada.MdiParent = frm_menu
        frm_cad_excluir_nf_entrada.Show()
    End Sub


    ''' <summary>
    ''' Clears the product list before Carregar_Produto runs, so entries from the previous load are
    ''' removed first.
    ''' </summary>
    Private Sub bt_atualizar_produtos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_atualizar_produtos.Click
        cmb_descricao_produto.Items.Clear()
        Call Carregar_Produto()
    End Sub

    ''' <summary>
    ''' Left empty, so selecting a product fires no lookup of its own.
    ''' </summary>
    Private Sub cmb_descricao_produto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_descricao_produto.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Opens the sales search form as a separate window, not as an MDI child.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

        frm_cad_vendas_pesq.Show()

    End Sub


    ''' <summary>
    ''' Empty, so editing the quantity triggers no recalculation here.
    ''' </summary>
    Private Sub txt_quantidade_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_quantidade.TextChanged

    End Sub


    ''' <summary>
    ''' Empty. The account lookup runs on LostFocus, not on selection.
    ''' </summary>
    Private Sub cmb_descricao_conta_contabil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_descricao_conta_contabil.SelectedIndexChanged

    End Sub

End Class
