' Builds an invoice draft on the form from one or more sales. The add button pads the typed sale
' number and reads its header from venda_a. It refuses sales already invoiced or belonging to a
' different client, fills the client fields from cliente, marks the sale, and loads its items into
' dbg_produto_nf. The generate button checks the payment and CFOP fields, then runs the form's
' calculation steps in a fixed order. Gerar_Numero_NFe reserves the next invoice and batch numbers
' from empresa. All queries share Conexao and reuse the form-level recordsets, so each one is
' opened and closed within a single method.
Imports SyroVo

Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text can sit inside a single-quoted SQL
    ''' literal, e.g. O'Neil becomes O''Neil and a\b becomes a\\b. Every query in this class wraps
    ''' typed or read values with it.
    ''' </summary>
    Private Function SqlTexto(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub bt_adicionar_Click(sender As Object, e As EventArgs) Handles bt_adicionar.Click
        If txt_id_venda.Text <> "" Then
            txt_nr_nfe.Text = ""
            ' Pads the typed number to nine digits, e.g. 123 becomes 000000123. The textbox itself
            ' is rewritten, so every later query in this method and the update at 100 use the
            ' padded form.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The cursor is client-side, so RecordCount gives a real row count and the zero check
            ' below can tell a missing sale from a found one.
            TB.Open("Select * from venda_a where id_venda = '" & SqlTexto(txt_id_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Only this exact marker counts as "no invoice yet". Any other value is shown to
                ' the user as the number of the invoice already issued.
                If TB.Fields("numero_nf").Value <> "00000NFNE" Then
                    MsgBox("Emitido NFe para esta solicitação. Nota numero: " & TB.Fields("numero_nf").Value, vbInformation, "Informação.")
                Else
                    ' An empty client code means this is the first sale of the draft, and it sets
                    ' the client that later sales must match. A later sale of the same client
                    ' is loaded the same way, its items added to the draft's.
                    If txt_cliente_codigo.Text = "" Or txt_cliente_codigo.Text = TB.Fields("id_cliente").Value Then
                        txt_cliente_codigo.Text = TB.Fields("id_cliente").Value
                        txt_cliente.Text = TB.Fields("razao_social").Value

                        TBPesq = New ADODB.Recordset
                        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' Looks the client up by the code just taken from the sale, so the client
                        ' fields always describe the client of the first accepted sale.
                        TBPesq.Open("Select * from cliente where id_cliente = '" & SqlTexto(txt_cliente_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPesq.RecordCount > 0 Then
                            TBPesq.MoveFirst()
                            ' Each client field is checked on its own. An empty value leaves that
                            ' textbox unchanged and shows a message, so a client with several gaps
                            ' produces several message boxes in a row.
                            If TBPesq.Fields("cnpj").Value <> "" Then
                                txt_cnpj_dados_cliente.Text = TBPesq.Fields("cnpj").Value
                            Else
                                MsgBox("Verifique o CNPJ do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("endereco").Value <> "" Then
                                txt_endereco_dados_cliente.Text = TBPesq.Fields("endereco").Value
                            Else
                                MsgBox("Verifique o endereço do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("bairro").Value <> "" Then
                                txt_bairro_dados_cliente.Text = TBPesq.Fields("bairro").Value
                            Else
                                MsgBox("Verifique o bairro do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("cep").Value <> "" Then
                                txt_cep_dados_cliente.Text = TBPesq.Fields("cep").Value
                            Else
                                MsgBox("Verifique o CEP do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("cidade").Value <> "" Then
                                txt_municipio_dados_cliente.Text = TBPesq.Fields("cidade").Value
                            Else
                                MsgBox("Verifique a cidade do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("telefone_1").Value <> "" Then
                                txt_fone_fax_dados_cliente.Text = TBPesq.Fields("telefone_1").Value
                            Else
                                MsgBox("Verifique o telefone do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("uf").Value <> "" Then
                                txt_uf_dados_cliente.Text = TBPesq.Fields("uf").Value
                            Else
                                MsgBox("Verifique a UF do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("ie_rg").Value <> "" Then
                                txt_inscricao_dados_cliente.Text = TBPesq.Fields("ie_rg").Value
                            Else
                                MsgBox("Verifique a inscrição do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("codigo_municipio").Value <> "" Then
                                txt_cod_mun_cliente.Text = TBPesq.Fields("codigo_municipio").Value
                            Else
                                MsgBox("Verifique o código do município do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("numero").Value <> "" Then
                                txt_numero_dados_cliente.Text = TBPesq.Fields("numero").Value
                            Else
                                MsgBox("Verifique o numero do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("pais").Value <> "" Then
                                txt_pais.Text = TBPesq.Fields("pais").Value
                            Else
                                MsgBox("Verifique o pais do cliente.", vbInformation, "Informação.")
                            End If
                            If TBPesq.Fields("e_mail_nfe").Value <> "" Then
                                txt_email_nfe.Text = TBPesq.Fields("e_mail_nfe").Value
                            Else
                                MsgBox("Verifique o email para entrega da NFE.", vbInformation, "Informação.")
                            End If
                        End If

                        ' Closed here because TBPesq is reopened for each product inside the item
                        ' loop below.
                        TBPesq.Close()

                        ' Replaces the marker as soon as the sale is accepted. Adding the same
                        ' sale again therefore fails the test at 21 and is reported as invoiced
                        ' with number 000000000.
                        sql = "update venda_a set numero_nf = '000000000' where id_venda = '" & SqlTexto(txt_id_venda.Text) & "'"
                        Conexao.Execute(sql)

                        ' Payment method and condition are copied only while empty, so the first
                        ' sale's values stay even when a later sale of the same client has
                        ' different ones.
                        If txt_forma_pgto.Text = "" Then
                            txt_forma_pgto.Text = TB.Fields("id_fp").Value
                            cmb_forma_pgto.Text = TB.Fields("descricao_fp").Value
                        End If
                        If txt_cond_pgto.Text = "" Then
                            txt_cond_pgto.Text = TB.Fields("id_cp").Value
                            cmb_cond_pgto.Text = TB.Fields("descricao_cp").Value
                        End If
                        ' With an item id, rows come from nf_compra_b and fill only four cells of
                        ' the sixteen-cell venda_b layout below, leaving the code column empty.
                        If txt_id_venda.Text <> "" And txt_id_item.Text <> "" Then
                            TBPesq1 = New ADODB.Recordset
                            TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                            TBPesq1.Open("Select * from nf_compra_b where id_venda = '" & SqlTexto(txt_id_venda.Text) & "' and id_interno_venda = '" & SqlTexto(txt_id_item.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            ' The grid is cleared only on this path. The venda_b path below
                            ' appends, which is how items from several sales build up.
                            dbg_produto_nf.Rows.Clear()
                            If TBPesq1.RecordCount > 0 Then
                                TBPesq1.MoveFirst()
                                While TBPesq1.EOF <> True
                                    Dim linha As New DataGridViewRow
                                    linha.CreateCells(dbg_produto_nf)
                                    ' On this path the first cell holds the purchase invoice
                                    ' number, whereas the venda_b path writes the fixed text VENDA
                                    ' there.
                                    linha.Cells(0).Value = TBPesq1.Fields("numero_nf").Value
                                    linha.Cells(2).Value = TBPesq1.Fields("descricao_produto").Value
                                    linha.Cells(3).Value = TBPesq1.Fields("unidade_medida").Value
                                    linha.Cells(4).Value = TBPesq1.Fields("quantidade").Value
                                    dbg_produto_nf.Rows.Add(linha)
                                    TBPesq1.MoveNext()
                                End While
                            End If
                            TBPesq1.Close()
                        Else
                            If txt_id_venda.Text <> "" And txt_id_item.Text = "" Then
                                TBPesq1 = New ADODB.Recordset
                                TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                TBPesq1.Open("Select * from venda_b where id_venda = '" & SqlTexto(txt_id_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                If TBPesq1.RecordCount > 0 Then
                                    TBPesq1.MoveFirst()
                                    While TBPesq1.EOF <> True
                                        Dim linha As New DataGridViewRow 'Variável local utilizada para alocar células na linha
                                        linha.CreateCells(dbg_produto_nf)
                                        linha.Cells(0).Value = "VENDA"
                                        linha.Cells(1).Value = TBPesq1.Fields("codigo_produto").Value
                                        linha.Cells(2).Value = TBPesq1.Fields("descricao_produto").Value
                                        linha.Cells(3).Value = TBPesq1.Fields("codigo_um").Value
                                        linha.Cells(4).Value = TBPesq1.Fields("quantidade").Value
                                        ' Formats with two decimals, e.g. 12.5 becomes 12.50. The
                                        ' separator follows the current culture, while cells 13 to
                                        ' 15 get a literal comma.
                                        linha.Cells(5).Value = Format(TBPesq1.Fields("valor_final").Value, "##0.00")
                                        linha.Cells(6).Value = Format(TBPesq1.Fields("valor_total").Value, "##0.00")
                                        'pegar o NCM do produto
                                        TBPesq = New ADODB.Recordset
                                        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                        ' Appending an empty string turns the field value into a
                                        ' string before it is passed to SqlTexto.
                                        TBPesq.Open("Select * from produto where id_produto = '" & SqlTexto(TBPesq1.Fields("codigo_produto").Value & "") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                        ' When no product matches, cells 7 to 15 stay empty, but
                                        ' the row is still added to the grid at 177.
                                        If TBPesq.RecordCount > 0 Then
                                            TBPesq.MoveFirst()
                                            linha.Cells(7).Value = TBPesq.Fields("ncm").Value
                                            'Verificação do CFOP interno utilizado para interno
                                            If txt_uf_dados_cliente.Text = txt_uf_dados_emitente.Text Then
                                                ' Same state as the issuer: keeps the first
                                                ' character and characters 3 to 5 of the product
                                                ' CFOP, dropping the dot, so 5.102 becomes 5102.
                                                linha.Cells(8).Value = Mid(TBPesq.Fields("id_cfop").Value, 1, 1) & Mid(TBPesq.Fields("id_cfop").Value, 3, 3)
                                                'Verificação do CFOP externo
                                            Else
                                                ' Other state: only 5.101 and 5.102 are mapped, to
                                                ' 6101 and 6102. Any other product CFOP leaves cell
                                                ' 8 empty.
                                                If TBPesq.Fields("id_cfop").Value = "5.101" Then
                                                    linha.Cells(8).Value = "6101"
                                                End If
                                                If TBPesq.Fields("id_cfop").Value = "5.102" Then
                                                    linha.Cells(8).Value = "6102"
                                                End If
                                            End If
                                            linha.Cells(9).Value = TBPesq.Fields("origem_sit_icms").Value
                                            linha.Cells(10).Value = TBPesq.Fields("sit_icms").Value
                                            linha.Cells(11).Value = TBPesq.Fields("sit_pis").Value
                                            linha.Cells(12).Value = TBPesq.Fields("sit_cofins").Value
                                            ' The last three cells are filled with fixed zero text
                                            ' rather than values from the product.
                                            linha.Cells(13).Value = "0,00"
                                            linha.Cells(14).Value = "0,00"
                                            linha.Cells(15).Value = "0,00"
                                        End If
                                        ' Closed every iteration so the next item can reopen
                                        ' TBPesq for its own product.
                                        TBPesq.Close()
                                        dbg_produto_nf.Rows.Add(linha)
                                        TBPesq1.MoveNext()
                                    End While
                                End If
                                TBPesq1.Close()
                            End If
                        End If
                    Else
                        ' A sale of another client is refused.
                        MsgBox("Esta solicitação de NFE não pertence a mesma pessoa/empresa.", vbInformation, "Informação.")
                        ' Clears the refused number and returns focus so another sale can be
                        ' typed. The draft keeps everything loaded so far.
                        txt_id_venda.Text = ""
                        txt_id_venda.Focus()
                    End If
                End If
                ' Runs for every sale that was found, including those reported as invoiced or
                ' refused. Generating is enabled and saving stays off until generation runs.
                bt_gerar.Enabled = True
                bt_salvar.Enabled = False
            Else
                MsgBox("Registro de venda não encontrado.", vbInformation, "Informação.")
                txt_id_venda.Text = ""
                txt_id_venda.Focus()
            End If
            ' The venda_a recordset is closed on both the found and not-found paths.
            TB.Close()
            txt_id_venda.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Requires, in this order, a payment method, a payment condition, and a CFOP in either the
    ''' combo or the text field. The first missing one gets a message and focus.
    ''' </summary>
    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        If txt_forma_pgto.Text <> "" Then
            If txt_cond_pgto.Text <> "" Then
                If cmb_cfop.Text = "" And txt_cfop.Text = "" Then
                    MsgBox("Informe o CFOP que será usado para emissão da nota fiscal.", vbInformation, "Informação.")
                    cmb_cfop.Focus()
                Else
                    ' These four steps always run in this order, after all three checks pass.
                    Gerar_Valores_NFe()
                    Dividir_Parcelamento()
                    ' Undo is disabled once values are generated, and saving is enabled.
                    bt_desfazer.Enabled = False
                    bt_salvar.Enabled = True

                    Preencher_Observacao()

                    Preencher_Quantidade_Produto_Nota()

                    ' Disabled after one run so generation cannot repeat. The next successful add
                    ' at 191 enables it again.
                    bt_gerar.Enabled = False
                    bt_salvar.Enabled = True
                End If
            Else
                MsgBox("Informe a condição de pagamento.", vbInformation, "Informação.")
                cmb_cond_pgto.Focus()
            End If
        Else
            MsgBox("Informe a forma de pagamento.", vbInformation, "Informação.")
            cmb_forma_pgto.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reads the company row chosen by the company id on frm_menu, shows its next invoice and batch
    ''' numbers, and writes both back incremented by one.
    ''' </summary>
    Private Sub Gerar_Numero_NFe()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa where id_empresa = '" & SqlTexto(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        TB.MoveFirst()
        ' Pads the stored number to nine digits, e.g. 57 becomes 000000057, and puts it in both
        ' invoice number fields.
        txt_numero_nf.Text = TB.Fields("prox_nfe").Value.ToString.PadLeft(9, "0")
        txt_nr_nfe.Text = TB.Fields("prox_nfe").Value.ToString.PadLeft(9, "0")
        txt_lote.Text = TB.Fields("prox_lote").Value
        ' Increments from the displayed values: 000000057 becomes 57, then 58. The batch number is
        ' incremented the same way. Both are written back without padding.
        sql = "update empresa set prox_nfe = '" & CInt(txt_numero_nf.Text) + 1 & "', prox_lote = '" & CInt(txt_lote.Text) + 1 & "' where id_empresa = '" & SqlTexto(frm_menu.TXT_ID_EMPRESA.Text) & "'"
        Conexao.Execute(sql)
        TB.Close()
    End Sub

End Class
