' Imports a supplier's electronic invoice XML into the incoming-invoice form and also handles the
' form's lookup fields and navigation buttons. The import button picks one of four importers by
' the chosen layout version; each reads the file into a DataSet, finds the supplier by CNPJ, and
' stops if the invoice is already recorded. Otherwise it loads each item into the shared item
' fields and calls Gravar_Produto once per item. Every query goes through Criar_Comando_Pesquisa
' on the shared Conexao, and the recordsets TB and TBPesq are reused by every handler, each
' opening and closing its own.
Imports ADODB
Imports System.Xml
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a text command whose "?" placeholders are filled positionally by vValores, so values
    ''' must be passed in the order the placeholders appear in vSql.
    ''' </summary>
    Private Function Criar_Comando_Pesquisa(ByVal vSql As String, ByVal ParamArray vValores() As String) As ADODB.Command
        Dim vComando As New ADODB.Command
        vComando.ActiveConnection = Conexao
        vComando.CommandType = CommandTypeEnum.adCmdText
        vComando.CommandText = vSql
        For Each vValor As String In vValores
            ' Each value becomes a varchar input parameter sized to its length, with a floor of 1
            ' so an empty string still gets a valid size: "" gets size 1 and "000001234" gets size
            ' 9.
            vComando.Parameters.Append(vComando.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(Len(vValor), 1), vValor))
        Next
        Return vComando
    End Function

    Private Sub dbg_item_venda_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_item_venda.CellContentDoubleClick
        ' Column 0 of the clicked row goes into the shared vPesquisa0 and is also shown in
        ' txt_id_interno_venda.
        vPesquisa0 = dbg_item_venda(0, dbg_item_venda.CurrentRow.Index).Value
        txt_id_interno_venda.Text = vPesquisa0
    End Sub

    Private Sub bt_importar_Click_1(sender As Object, e As EventArgs) Handles bt_importar.Click

        ' With no file path the click does nothing and shows no message.
        If txt_arquivo_xml.Text <> "" Then
            If cmb_versao_nota.Text <> "" Then

                ' Any version text other than these four runs no importer, but the duplicate check
                ' below still runs on whatever supplier and number the form already holds.
                If cmb_versao_nota.Text = "2.0" Then
                    IMPORTAR_NFE_20()
                ElseIf cmb_versao_nota.Text = "2.1" Then
                    IMPORTAR_NFE_21()
                ElseIf cmb_versao_nota.Text = "3.1" Then
                    IMPORTAR_NFE_31()
                ElseIf cmb_versao_nota.Text = "3.1A" Then
                    IMPORTAR_NFE_31A()
                End If

                ' This check runs again after the importer and settles bt_salvar. When the
                ' importer left early because the supplier was unknown, txt_fornecedor is empty,
                ' no row matches, and the Else branch keeps saving disabled.
                TB = New ADODB.Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando_Pesquisa("Select * from nf_compra_a where id_fornecedor = ? and numero_nf = ?", txt_fornecedor.Text, txt_n_nota_fiscal.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                ' Saving is enabled only when a supplier is set and no invoice with the same supplier
                ' and number exists.
                If TB.RecordCount > 0 Then
                    MsgBox("Nota fiscal já lançada.", MsgBoxStyle.Information, "Informação.")
                    bt_salvar.Enabled = False
                Else
                    bt_salvar.Enabled = (txt_fornecedor.Text <> "")
                End If

                TB.Close()
            Else
                MsgBox("Informe a versão da nota fiscal a ser importada.", MsgBoxStyle.Information, "Informação.")
                cmb_versao_nota.Focus()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Layout 2.0 importer. The DataSet tables are accessed by position, and ReadXml assigns those
    ''' positions in the order it meets the XML elements. A file with a different element structure
    ''' therefore shifts the indexes, which is why each version uses its own item table index.
    ''' </summary>
    Private Sub IMPORTAR_NFE_20()

        Dim xDoc As New System.Data.DataSet
        xDoc.ReadXml(txt_arquivo_xml.Text)

        ' Table 2 row 0 supplies the access key from its "id" column.
        txt_chave_acesso.Text = xDoc.Tables(2).Rows(0).Item("id").ToString

        txt_n_nota_fiscal.Text = xDoc.Tables(3).Rows(0).Item("nNf").ToString

        ' The number is zero-padded to nine characters before the duplicate lookup, so "1234"
        ' becomes "000001234"; a longer value is left unchanged.
        txt_n_nota_fiscal.Text = txt_n_nota_fiscal.Text.PadLeft(9, "0")
        ' The date text is converted implicitly to the picker's Date value; layouts 2.0 and 2.1
        ' read dEmi, while 3.1 and 3.1A read dhEmi.
        dt_emissao.Value = xDoc.Tables(3).Rows(0).Item("dEmi").ToString

        ' The supplier is matched by the CNPJ in table 4; the form's supplier fields come from the
        ' database row, not from the XML.
        vPesquisa0 = xDoc.Tables(4).Rows(0).Item("CNPJ").ToString
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = CursorLocationEnum.adUseClient
        TBPesq.Open(Criar_Comando_Pesquisa("Select * from fornecedor where cnpj = ?", vPesquisa0), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then

            txt_fornecedor.Text = TBPesq.Fields("id_fornecedor").Value
            cmb_fornecedor.Text = TBPesq.Fields("razao_social").Value

        Else
            ' An unknown supplier clears txt_fornecedor and exits before any item is loaded; the
            ' caller's duplicate check then leaves saving disabled.
            MsgBox("Fornecedor não cadastrado. Cadastre-o", MsgBoxStyle.Information, "Informação.")
            TBPesq.Close()
            txt_fornecedor.Text = ""
            Exit Sub
        End If
        TBPesq.Close()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando_Pesquisa("Select * from nf_compra_a where id_fornecedor = ? and numero_nf = ?", txt_fornecedor.Text, txt_n_nota_fiscal.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' An invoice already recorded for this supplier and number disables saving and skips item
        ' loading completely.
        If TB.RecordCount > 0 Then
            MsgBox("Nota fiscal já lançada.", MsgBoxStyle.Information, "Informação.")
            bt_salvar.Enabled = False
            TB.Close()
        Else
            bt_salvar.Enabled = True
            TB.Close()

            Dim Cont As Integer = 0
            ' vContador is a shared variable holding the item row count; zero rows means the loop
            ' never runs.
            vContador = xDoc.Tables(8).Rows.Count

            While (Cont < vContador)

                ' Once this runs, any later error in this method, including the transport volume
                ' line after the loop, moves on to the next statement instead of stopping the
                ' import.
                On Error Resume Next

                vPesquisa0 = xDoc.Tables(8).Rows(Cont).Item("cProd").ToString
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                ' Items are matched by the supplier's own product code, not by the internal
                ' product id.
                TBPesq.Open(Criar_Comando_Pesquisa("Select * from produto where codigo_produto_fornecedor = ?", vPesquisa0), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then

                    txt_cod_prod.Text = TBPesq.Fields("id_produto").Value
                Else
                    ' An item with no matching product gets "000000" as its code and is still
                    ' passed to Gravar_Produto.
                    txt_cod_prod.Text = "000000"
                End If

                TBPesq.Close()

                cmb_descricao_produto.Text = xDoc.Tables(8).Rows(Cont).Item("xprod").ToString
                txt_um.Text = xDoc.Tables(8).Rows(Cont).Item("uCom").ToString
                txt_quantidade.Text = xDoc.Tables(8).Rows(Cont).Item("qCom").ToString
                txt_vlr_unitario.Text = xDoc.Tables(8).Rows(Cont).Item("vUnCom").ToString
                txt_vlr_total.Text = xDoc.Tables(8).Rows(Cont).Item("vProd").ToString
                ' vNCM is shared state that Gravar_Produto can read along with the item fields set
                ' just above.
                vNCM = xDoc.Tables(8).Rows(Cont).Item("NCM").ToString

                Cont = Cont + 1

                ' The item fields are overwritten on every pass, so at each call they hold only
                ' the current row's values.
                Gravar_Produto()
            End While


            ' The transport volume is the qVol of the vol table, which ReadXml names after its
            ' element.
            txt_quantidade_transportadora.Text = xDoc.Tables("vol").Rows(0).Item("qVol").ToString


        End If

    End Sub

    ''' <summary>
    ''' Layout 3.1 importer: same flow as 2.0, but the emission date comes from dhEmi and the items
    ''' from table index 10.
    ''' </summary>
    Private Sub IMPORTAR_NFE_31()

        Dim xDoc As New System.Data.DataSet
        xDoc.ReadXml(txt_arquivo_xml.Text)

        txt_chave_acesso.Text = xDoc.Tables(2).Rows(0).Item("id").ToString

        txt_n_nota_fiscal.Text = xDoc.Tables(3).Rows(0).Item("nNf").ToString

        txt_n_nota_fiscal.Text = txt_n_nota_fiscal.Text.PadLeft(9, "0")
        ' dhEmi text goes through the same implicit conversion to the picker's Date value.
        dt_emissao.Value = xDoc.Tables(3).Rows(0).Item("dhEmi").ToString
        vPesquisa0 = xDoc.Tables(4).Rows(0).Item("CNPJ").ToString
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = CursorLocationEnum.adUseClient
        TBPesq.Open(Criar_Comando_Pesquisa("Select * from fornecedor where cnpj = ?", vPesquisa0), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then

            txt_fornecedor.Text = TBPesq.Fields("id_fornecedor").Value
            cmb_fornecedor.Text = TBPesq.Fields("razao_social").Value

        Else
            ' The same early exit as 2.0: the supplier field is cleared so the caller keeps saving
            ' disabled.
            MsgBox("Fornecedor não cadastrado. Cadastre-o", MsgBoxStyle.Information, "Informação.")
            TBPesq.Close()
            txt_fornecedor.Text = ""
            Exit Sub
        End If
        TBPesq.Close()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando_Pesquisa("Select * from nf_compra_a where id_fornecedor = ? and numero_nf = ?", txt_fornecedor.Text, txt_n_nota_fiscal.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            MsgBox("Nota fiscal já lançada.", MsgBoxStyle.Information, "Informação.")
            bt_salvar.Enabled = False
            TB.Close()
        Else
            bt_salvar.Enabled = True
            TB.Close()

            Dim Cont As Integer = 0
            ' Items are read from table index 10, matching the table order ReadXml builds for this
            ' layout.
            vContador = xDoc.Tables(10).Rows.Count

            While (Cont < vContador)

                ' From here to the end of the method, errors skip to the next statement, so a
                ' missing item column or a missing vol table leaves that field unchanged.
                On Error Resume Next

                vPesquisa0 = xDoc.Tables(10).Rows(Cont).Item("cProd").ToString
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                TBPesq.Open(Criar_Comando_Pesquisa("Select * from produto where codigo_produto_fornecedor = ?", vPesquisa0), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then

                    txt_cod_prod.Text = TBPesq.Fields("id_produto").Value
                Else
                    ' Unmatched products are still passed to Gravar_Produto with code "000000".
                    txt_cod_prod.Text = "000000"
                End If

                TBPesq.Close()

                cmb_descricao_produto.Text = xDoc.Tables(10).Rows(Cont).Item("xprod").ToString
                txt_um.Text = xDoc.Tables(10).Rows(Cont).Item("uCom").ToString
                txt_quantidade.Text = xDoc.Tables(10).Rows(Cont).Item("qCom").ToString
                txt_vlr_unitario.Text = xDoc.Tables(10).Rows(Cont).Item("vUnCom").ToString
                txt_vlr_total.Text = xDoc.Tables(10).Rows(Cont).Item("vProd").ToString
                vNCM = xDoc.Tables(10).Rows(Cont).Item("NCM").ToString

                Cont = Cont + 1

                Gravar_Produto()
            End While

            ' The transport volume is the qVol of the vol table, which ReadXml names after its
            ' element.
            txt_quantidade_transportadora.Text = xDoc.Tables("vol").Rows(0).Item("qVol").ToString
        End If

    End Sub

    ''' <summary>
    ''' Layout 3.1A importer. It reads header and items like 3.1 but takes items from table 9, then
    ''' reads the transport fields by scanning the raw XML instead of using DataSet tables.
    ''' </summary>
    Private Sub IMPORTAR_NFE_31A()

        Dim xDoc As New System.Data.DataSet
        xDoc.ReadXml(txt_arquivo_xml.Text)

        txt_chave_acesso.Text = xDoc.Tables(2).Rows(0).Item("id").ToString

        txt_n_nota_fiscal.Text = xDoc.Tables(3).Rows(0).Item("nNf").ToString

        txt_n_nota_fiscal.Text = txt_n_nota_fiscal.Text.PadLeft(9, "0")
        ' Like 3.1, the emission date comes from dhEmi.
        dt_emissao.Value = xDoc.Tables(3).Rows(0).Item("dhEmi").ToString
        vPesquisa0 = xDoc.Tables(4).Rows(0).Item("CNPJ").ToString
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = CursorLocationEnum.adUseClient
        TBPesq.Open(Criar_Comando_Pesquisa("Select * from fornecedor where cnpj = ?", vPesquisa0), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then

            txt_fornecedor.Text = TBPesq.Fields("id_fornecedor").Value
            cmb_fornecedor.Text = TBPesq.Fields("razao_social").Value

        Else
            ' An unknown supplier ends the import with txt_fornecedor cleared.
            MsgBox("Fornecedor não cadastrado. Cadastre-o", MsgBoxStyle.Information, "Informação.")
            TBPesq.Close()
            txt_fornecedor.Text = ""
            Exit Sub
        End If
        TBPesq.Close()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando_Pesquisa("Select * from nf_compra_a where id_fornecedor = ? and numero_nf = ?", txt_fornecedor.Text, txt_n_nota_fiscal.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            MsgBox("Nota fiscal já lançada.", MsgBoxStyle.Information, "Informação.")
            bt_salvar.Enabled = False
            TB.Close()
        Else
            bt_salvar.Enabled = True
            TB.Close()

            Dim Cont As Integer = 0
            ' Item rows come from table index 9 in this layout.
            vContador = xDoc.Tables(9).Rows.Count

            While (Cont < vContador)

                ' After this point, failures in the item loop and in the transport scans below
                ' skip to the next statement.
                On Error Resume Next

                vPesquisa0 = xDoc.Tables(9).Rows(Cont).Item("cProd").ToString
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                TBPesq.Open(Criar_Comando_Pesquisa("Select * from produto where codigo_produto_fornecedor = ?", vPesquisa0), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then

                    txt_cod_prod.Text = TBPesq.Fields("id_produto").Value
                Else
                    txt_cod_prod.Text = "000000"
                End If

                TBPesq.Close()

                cmb_descricao_produto.Text = xDoc.Tables(9).Rows(Cont).Item("xprod").ToString
                txt_um.Text = xDoc.Tables(9).Rows(Cont).Item("uCom").ToString
                txt_quantidade.Text = xDoc.Tables(9).Rows(Cont).Item("qCom").ToString
                txt_vlr_unitario.Text = xDoc.Tables(9).Rows(Cont).Item("vUnCom").ToString
                txt_vlr_total.Text = xDoc.Tables(9).Rows(Cont).Item("vProd").ToString
                vNCM = xDoc.Tables(9).Rows(Cont).Item("NCM").ToString

                Cont = Cont + 1

                ' Gravar_Produto gets the fields for the row just read, because Cont was advanced
                ' before the call but the fields were not.
                Gravar_Produto()
            End While

            Cont = Cont + 9

            Dim xml_Volume As XmlReader
            ' Each transport field opens a fresh reader over the same file and scans forward to
            ' the first element with the given name. With several such elements only the first
            ' one's text is used, and if the element is absent the text box keeps its previous
            ' value.
            xml_Volume = XmlReader.Create(txt_arquivo_xml.Text)

            Do While (xml_Volume.Read())
                If (xml_Volume.NodeType = XmlNodeType.Element) AndAlso (xml_Volume.Name = "qVol") Then
                    ' ReadString returns the element's text content, here the volume quantity.
                    txt_quantidade_transportadora.Text = xml_Volume.ReadString()
                    Exit Do
                End If

            Loop
            xml_Volume.Close()

            Dim xml_especie As XmlReader
            xml_especie = XmlReader.Create(txt_arquivo_xml.Text)

            Do While (xml_especie.Read())
                If (xml_especie.NodeType = XmlNodeType.Element) AndAlso (xml_especie.Name = "esp") Then
                    ' Species of the transported volumes, taken from the first esp element.
                    txt_especie_transportadora.Text = xml_especie.ReadString()
                    Exit Do
                End If

            Loop
            xml_especie.Close()

            Dim xml_pesoB As XmlReader
            xml_pesoB = XmlReader.Create(txt_arquivo_xml.Text)

            Do While (xml_pesoB.Read())
                If (xml_pesoB.NodeType = XmlNodeType.Element) AndAlso (xml_pesoB.Name = "pesoB") Then
                    ' Gross weight from the first pesoB element.
                    txt_peso_bruto_transportadora.Text = xml_pesoB.ReadString()
                    Exit Do
                End If

            Loop
            xml_pesoB.Close()

            Dim xml_pesoL As XmlReader
            xml_pesoL = XmlReader.Create(txt_arquivo_xml.Text)

            Do While (xml_pesoL.Read())
                If (xml_pesoL.NodeType = XmlNodeType.Element) AndAlso (xml_pesoL.Name = "pesoL") Then
                    ' Net weight from the first pesoL element.
                    txt_peso_liquido_transportadora.Text = xml_pesoL.ReadString()
                    Exit Do
                End If

            Loop
            xml_pesoL.Close()

        End If

    End Sub

    ''' <summary>
    ''' Layout 2.1 importer: same flow as 2.0, using dEmi for the date and table index 9 for items.
    ''' </summary>
    Private Sub IMPORTAR_NFE_21()

        Dim xDoc As New System.Data.DataSet
        xDoc.ReadXml(txt_arquivo_xml.Text)

        txt_chave_acesso.Text = xDoc.Tables(2).Rows(0).Item("id").ToString

        txt_n_nota_fiscal.Text = xDoc.Tables(3).Rows(0).Item("nNf").ToString

        txt_n_nota_fiscal.Text = txt_n_nota_fiscal.Text.PadLeft(9, "0")
        ' Date comes from dEmi, as in layout 2.0.
        dt_emissao.Value = xDoc.Tables(3).Rows(0).Item("dEmi").ToString

        vPesquisa0 = xDoc.Tables(4).Rows(0).Item("CNPJ").ToString
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = CursorLocationEnum.adUseClient
        TBPesq.Open(Criar_Comando_Pesquisa("Select * from fornecedor where cnpj = ?", vPesquisa0), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then

            txt_fornecedor.Text = TBPesq.Fields("id_fornecedor").Value
            cmb_fornecedor.Text = TBPesq.Fields("razao_social").Value

        Else
            ' Unknown supplier: the field is cleared and the method returns, so no items are
            ' loaded.
            MsgBox("Fornecedor não cadastrado. Cadastre-o", MsgBoxStyle.Information, "Informação.")
            TBPesq.Close()
            txt_fornecedor.Text = ""
            Exit Sub
        End If
        TBPesq.Close()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando_Pesquisa("Select * from nf_compra_a where id_fornecedor = ? and numero_nf = ?", txt_fornecedor.Text, txt_n_nota_fiscal.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            MsgBox("Nota fiscal já lançada.", MsgBoxStyle.Information, "Informação.")
            bt_salvar.Enabled = False
            TB.Close()
        Else
            bt_salvar.Enabled = True
            TB.Close()

            Dim Cont As Integer = 0
            ' Items are read from table index 9.
            vContador = xDoc.Tables(9).Rows.Count

            While (Cont < vContador)

                ' After this point errors skip to the next statement until the method ends,
                ' covering the vol lookup below the loop.
                On Error Resume Next

                vPesquisa0 = xDoc.Tables(9).Rows(Cont).Item("cProd").ToString
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                TBPesq.Open(Criar_Comando_Pesquisa("Select * from produto where codigo_produto_fornecedor = ?", vPesquisa0), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then

                    txt_cod_prod.Text = TBPesq.Fields("id_produto").Value
                Else
                    ' An unmatched product code is replaced by "000000".
                    txt_cod_prod.Text = "000000"
                End If

                TBPesq.Close()

                cmb_descricao_produto.Text = xDoc.Tables(9).Rows(Cont).Item("xprod").ToString
                txt_um.Text = xDoc.Tables(9).Rows(Cont).Item("uCom").ToString
                txt_quantidade.Text = xDoc.Tables(9).Rows(Cont).Item("qCom").ToString
                txt_vlr_unitario.Text = xDoc.Tables(9).Rows(Cont).Item("vUnCom").ToString
                txt_vlr_total.Text = xDoc.Tables(9).Rows(Cont).Item("vProd").ToString
                vNCM = xDoc.Tables(9).Rows(Cont).Item("NCM").ToString

                Cont = Cont + 1

                ' Called once per item row, after that row's fields are set.
                Gravar_Produto()
            End While

            ' The transport volume is the qVol of the vol table, which ReadXml names after its
            ' element.
            txt_quantidade_transportadora.Text = xDoc.Tables("vol").Rows(0).Item("qVol").ToString

        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick the XML file; only the path is stored here, and the file is read later
    ''' when an importer runs.
    ''' </summary>
    Private Sub bt_arquivo_xml_Click_1(sender As Object, e As EventArgs) Handles bt_arquivo_xml.Click

        Dim openFileDialog1 As New OpenFileDialog()

        'Vamos definir o Titulo da nossa Janela
        openFileDialog1.Title = "Abrir como"

        'Definimos o texto mostrado no campo nome
        openFileDialog1.FileName = "Nome do arquivo"

        'O Filtro não é obrigatório, serve para definir o tipo de arquivo em questão
        openFileDialog1.Filter = "Arquivos textos (*.xml)|*.xml"
        'Abrimos a JanelaOpenFileDialog com o comando Show
        Dim result As DialogResult = openFileDialog1.ShowDialog()

        ' If the dialog is cancelled, txt_arquivo_xml keeps its previous path.
        If result = DialogResult.OK Then

            'Armazenamos o caminho do arquivo na variável Caminho
            Dim Caminho As String = openFileDialog1.FileName

            txt_arquivo_xml.Text = Caminho

        End If

    End Sub

    ''' <summary>
    ''' When the field loses focus, the history description typed or chosen is resolved to its id
    ''' and debit/credit flag by exact text match; empty text skips the lookup.
    ''' </summary>
    Private Sub cmb_descricao_historico_conta_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_historico_conta.LostFocus
        If cmb_descricao_historico_conta.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando_Pesquisa("Select * from historico_conta where descricao_historico = ?", cmb_descricao_historico_conta.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
                ' lbl_dc shows the d_c column of the matched history row.
                lbl_dc.Text = TB.Fields("d_c").Value

            Else
                ' On no match, the message is shown and focus returns to the field, but
                ' txt_id_historico_conta and lbl_dc keep any earlier values.
                MsgBox("Histórico de conta não encontrado. Verifique.", MsgBoxStyle.Information, "Informação.")
                cmb_descricao_historico_conta.Focus()
            End If

            TB.Close()

        End If

    End Sub

    ''' <summary>
    ''' Resolves the account description by exact match to its id, balance-sheet flag and expense
    ''' type; empty text skips the lookup.
    ''' </summary>
    Private Sub cmb_descricao_conta_contabil_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_conta_contabil.LostFocus
        If cmb_descricao_conta_contabil.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando_Pesquisa("Select * from conta_contabil where descricao_conta_contabil = ?", cmb_descricao_conta_contabil.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
                lbl_lancar_balancete.Text = TB.Fields("somar_balancete").Value
                cmb_tipo_despesa.Text = TB.Fields("tipo_despesa").Value

            Else

                ' An unknown account returns focus to the field, leaving the previously filled
                ' account id, flag and expense type in place.
                MsgBox("Conta contábil não encontrada. Verifique.", MsgBoxStyle.Information, "Informação")
                cmb_descricao_conta_contabil.Focus()
            End If

            TB.Close()

        End If

    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        ' The deletion form is opened as a child of the frm_menu MDI window.
        frm_cad_excluir_nf_entrada.MdiParent = frm_menu
        frm_cad_excluir_nf_entrada.Show()
    End Sub

    Private Sub bt_atualizar_produtos_Click(sender As Object, e As EventArgs) Handles bt_atualizar_produtos.Click
        ' The product list is emptied first so it holds only what Carregar_Produto loads.
        cmb_descricao_produto.Items.Clear()
        Carregar_Produto()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' vNome_Formulario records this form's name in shared state before the sales search form
        ' is shown, so it is already set when that form starts.
        vNome_Formulario = "frm_cad_nf_entrada"
        frm_cad_vendas_pesq.Show()
    End Sub

End Class
