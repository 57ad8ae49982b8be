' Lets a user gather one or more sales of a single customer into one electronic invoice, then
' number it, save it and issue it. bt_adicionar_Click loads a sale by id, fills the customer,
' payment and product fields, and marks the sale '000000000' in venda_a. bt_gerar_Click computes
' the invoice values. bt_salvar_Click takes the next number from empresa and stamps it on every
' marked sale. The buttons enforce that order: adding enables Gerar and disables Salvar,
' generating does the reverse, and saving re-enables Gerar. The fields TB and sql are shared by
' these handlers and reassigned on each use.
Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a command on the shared connection whose "?" placeholders are bound by position to
    ''' the given values, in order, each as an input varchar. A Nothing value is sent as an empty
    ''' string.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            If valor Is Nothing Then valor = ""
            ' The declared size is the value's length but never below 1, so "" gets size 1 and
            ' "000000123" gets size 9.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(valor.Length, 1), valor))
        Next
        Return cmd
    End Function

    Private Sub bt_adicionar_Click(sender As System.Object, e As System.EventArgs) Handles bt_adicionar.Click
        If txt_id_venda.Text <> "" Then
            txt_nr_nfe.Text = ""
            ' Ids are stored as nine digits, so "123" becomes "000000123" before any lookup or
            ' update uses it.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")

            TB = New ADODB.Recordset
            ' A client-side cursor is used so RecordCount holds the real row count for the checks
            ' below.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                ' Any numero_nf other than the literal "00000NFNE" counts as issued, including the
                ' '000000000' mark set further down, so re-entering a sale already added is
                ' reported with that number.
                If TB.Fields("numero_nf").Value <> "00000NFNE" Then
                    MsgBox("Emitido NFe para esta solicitação. Nota numero: " & TB.Fields("numero_nf").Value, MsgBoxStyle.Information, "Informação.")
                Else

                    ' The first sale sets the customer; a later sale of the same customer is
                    ' loaded the same way, its products added to the invoice's.
                    If txt_cliente_codigo.Text = "" Or txt_cliente_codigo.Text = TB.Fields("id_cliente").Value Then
                        txt_cliente_codigo.Text = TB.Fields("id_cliente").Value
                        txt_cliente.Text = TB.Fields("razao_social").Value

                        TBPesq = New ADODB.Recordset
                        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBPesq.Open(Criar_Comando("Select * from cliente where id_cliente = ?", txt_cliente_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                        If TBPesq.RecordCount > 0 Then
                            TBPesq.MoveFirst()

                            ' Each client field below is copied only when non-empty; otherwise a
                            ' warning is shown and the textbox keeps whatever it held before.
                            If TBPesq.Fields("cnpj").Value <> "" Then
                                txt_cnpj_dados_cliente.Text = TBPesq.Fields("cnpj").Value
                            Else
                                MsgBox("Verifique o CNPJ do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("endereco").Value <> "" Then
                                txt_endereco_dados_cliente.Text = TBPesq.Fields("endereco").Value
                            Else
                                MsgBox("Verifique o endereço do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("bairro").Value <> "" Then
                                txt_bairro_dados_cliente.Text = TBPesq.Fields("bairro").Value
                            Else
                                MsgBox("Verifique o bairro do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("cep").Value <> "" Then
                                txt_cep_dados_cliente.Text = TBPesq.Fields("cep").Value
                            Else
                                MsgBox("Verifique o CEP do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("cidade").Value <> "" Then
                                txt_municipio_dados_cliente.Text = TBPesq.Fields("cidade").Value
                            Else
                                MsgBox("Verifique a cidade do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("telefone_1").Value <> "" Then
                                txt_fone_fax_dados_cliente.Text = TBPesq.Fields("telefone_1").Value
                            Else
                                MsgBox("Verifique o telefone do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("uf").Value <> "" Then
                                txt_uf_dados_cliente.Text = TBPesq.Fields("uf").Value
                            Else
                                MsgBox("Verifique a UF do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("ie_rg").Value <> "" Then
                                txt_inscricao_dados_cliente.Text = TBPesq.Fields("ie_rg").Value
                            Else
                                MsgBox("Verifique a inscrição do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("codigo_municipio").Value <> "" Then
                                txt_cod_mun_cliente.Text = TBPesq.Fields("codigo_municipio").Value
                            Else
                                MsgBox("Verifique o código do município do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("numero").Value <> "" Then
                                txt_numero_dados_cliente.Text = TBPesq.Fields("numero").Value
                            Else
                                MsgBox("Verifique o numero do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("pais").Value <> "" Then
                                txt_pais.Text = TBPesq.Fields("pais").Value
                            Else
                                MsgBox("Verifique o pais do cliente.", MsgBoxStyle.Information, "Informação.")
                            End If

                            If TBPesq.Fields("e_mail_nfe").Value <> "" Then
                                txt_email_nfe.Text = TBPesq.Fields("e_mail_nfe").Value
                            Else
                                MsgBox("Verifique o email para entrega da NFE.", MsgBoxStyle.Information, "Informação.")
                            End If
                        End If
                        TBPesq.Close()

                        ' The sale is marked as soon as it is added, before any invoice exists;
                        ' bt_salvar_Click later finds it by this mark.
                        sql = "update venda_a set numero_nf = '000000000' where id_venda = ?"
                        Criar_Comando(sql, txt_id_venda.Text).Execute()

                        ' Payment form and condition come only from the first sale added, because
                        ' later sales find these fields already filled.
                        If txt_forma_pgto.Text = "" Then
                            txt_forma_pgto.Text = TB.Fields("id_fp").Value
                            cmb_forma_pgto.Text = TB.Fields("descricao_fp").Value
                        End If

                        If txt_cond_pgto.Text = "" Then
                            txt_cond_pgto.Text = TB.Fields("id_cp").Value
                            cmb_cond_pgto.Text = TB.Fields("descricao_cp").Value
                        End If

                        ' With an item id, only the matching nf_compra_b rows are listed, and the
                        ' grid is cleared first. Without one, all venda_b rows of the sale are
                        ' appended to the grid without clearing, which is how several sales
                        ' accumulate their products.
                        If txt_id_venda.Text <> "" And txt_id_item.Text <> "" Then
                            TBPesq1 = New ADODB.Recordset
                            TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                            TBPesq1.Open(Criar_Comando("Select * from nf_compra_b where id_venda = ? and id_interno_venda = ?", txt_id_venda.Text, txt_id_item.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            dbg_produto_nf.Rows.Clear()
                            If TBPesq1.RecordCount > 0 Then
                                TBPesq1.MoveFirst()

                                Do Until TBPesq1.EOF
                                    Dim QueueRow As New DataGridViewRow
                                    QueueRow.CreateCells(dbg_produto_nf)

                                    ' Column 0 shows the document number from nf_compra_b, whereas
                                    ' sale items loaded below show the fixed text "VENDA".
                                    QueueRow.Cells(0).Value = TBPesq1.Fields("numero_nf").Value
                                    QueueRow.Cells(1).Value = TBPesq1.Fields("descricao_produto").Value
                                    QueueRow.Cells(2).Value = TBPesq1.Fields("unidade_medida").Value
                                    QueueRow.Cells(3).Value = TBPesq1.Fields("quantidade").Value
                                    dbg_produto_nf.Rows.Add(QueueRow)

                                    TBPesq1.MoveNext()
                                Loop
                            End If
                            TBPesq1.Close()
                        Else
                            If txt_id_venda.Text <> "" And txt_id_item.Text = "" Then
                                TBPesq1 = New ADODB.Recordset
                                TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                TBPesq1.Open(Criar_Comando("Select * from venda_b where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                If TBPesq1.RecordCount > 0 Then
                                    TBPesq1.MoveFirst()

                                    Do Until TBPesq1.EOF
                                        Dim QueueRow As New DataGridViewRow
                                        QueueRow.CreateCells(dbg_produto_nf)

                                        QueueRow.Cells(0).Value = "VENDA"
                                        QueueRow.Cells(1).Value = TBPesq1.Fields("descricao_produto").Value
                                        QueueRow.Cells(2).Value = TBPesq1.Fields("codigo_um").Value
                                        QueueRow.Cells(3).Value = TBPesq1.Fields("quantidade").Value
                                        dbg_produto_nf.Rows.Add(QueueRow)

                                        TBPesq1.MoveNext()
                                    Loop
                                End If
                                TBPesq1.Close()
                            End If
                        End If
                    Else
                        ' A sale of another customer is rejected and left unmarked.
                        MsgBox("Esta solicitação de NFE não pertence a mesma pessoa/empresa.", MsgBoxStyle.Information, "Informação.")
                        txt_id_venda.Text = ""
                        txt_id_venda.Focus()
                    End If
                End If

                ' These are set whenever the sale is found, even if it was already issued or
                ' belongs to another customer, so Gerar can then run on whatever the form already
                ' holds.
                bt_gerar.Enabled = True
                bt_salvar.Enabled = False
            Else
                MsgBox("Registro de venda não encontrado.", MsgBoxStyle.Information, "Informação.")
                txt_id_venda.Text = ""
                txt_id_venda.Focus()
            End If
            ' TB is closed on every path, whether the sale was found or not, before it is reused
            ' by Gerar_Numero_NFe.
            TB.Close()

            txt_id_venda.Focus()
        End If
    End Sub

    Private Sub bt_gerar_Click(sender As System.Object, e As System.EventArgs) Handles bt_gerar.Click
        ' Requires payment form, then payment condition, then a CFOP in either the combo or the
        ' textbox, focusing the first one missing.
        If txt_forma_pgto.Text <> "" Then
            If txt_cond_pgto.Text <> "" Then
                If cmb_cfop.Text = "" And txt_cfop.Text = "" Then
                    MsgBox("Informe o CFOP que será usado para emissão da nota fiscal.", MsgBoxStyle.Information, "Informação.")
                    cmb_cfop.Focus()
                Else
                    ' Values are generated before the installments are split, and the note text
                    ' and product quantities are filled afterwards; disabling Gerar then forces a
                    ' save before another generation.
                    Gerar_Valores_NFe()
                    Dividir_Parcelamento()
                    bt_desfazer.Enabled = False
                    bt_salvar.Enabled = True
                    Preencher_Observacao()
                    Preencher_Quantidade_Produto_Nota()
                    bt_gerar.Enabled = False
                    bt_salvar.Enabled = True
                End If
            Else
                MsgBox("Informe a condição de pagamento.", MsgBoxStyle.Information, "Informação.")
                cmb_cond_pgto.Focus()
            End If
        Else
            MsgBox("Informe a forma de pagamento.", MsgBoxStyle.Information, "Informação.")
            cmb_forma_pgto.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reserves the next invoice and lot numbers from the first empresa row and writes both
    ''' counters back incremented.
    ''' </summary>
    Private Sub Gerar_Numero_NFe()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        TB.MoveFirst()
        ' For example, a prox_nfe of 1234 becomes "000001234" in both number fields.
        txt_numero_nf.Text = TB.Fields("prox_nfe").Value.ToString.PadLeft(9, "0"c)
        txt_nr_nfe.Text = TB.Fields("prox_nfe").Value.ToString.PadLeft(9, "0"c)
        txt_lote.Text = TB.Fields("prox_lote").Value
        ' "+" binds tighter than "&", so the increment is numeric: "000001234" gives CInt 1234,
        ' and 1235 is stored. The update has no WHERE clause, so it applies to every empresa row.
        sql = "update empresa set prox_nfe = '" & CInt(txt_numero_nf.Text) + 1 & "', prox_lote = '" & CInt(txt_lote.Text) + 1 & "'"
        Conexao.Execute(sql)
        TB.Close()
    End Sub

    Private Sub bt_salvar_Click(sender As System.Object, e As System.EventArgs) Handles bt_salvar.Click
        ' Requires freight payer, volume quantity, gross weight and net weight, in that order,
        ' switching to TabPage2 to focus the first one missing. Answering No to the prompt leaves
        ' everything unchanged.
        If cmb_frete_por_conta.Text <> "" Then
            If txt_quantidade.Text <> "" Then
                If txt_peso_bruto.Text <> "" Then
                    If txt_peso_liquido.Text <> "" Then
                        vPesquisa0 = MsgBox("Deseja imprimir a nota fiscal eletronica?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Informação.")
                        If vPesquisa0 = vbYes Then
                            ' Installments are split again here, so edits made after Gerar are
                            ' taken into account before anything is written.
                            Dividir_Parcelamento()
                            ' The number must be reserved first, because every later update and
                            ' GeraNFE read it from txt_nr_nfe.
                            Gerar_Numero_NFe()
                            Deletar_Contas_Receber_Controle()
                            ' Stock is adjusted only when vEstoque_NFe holds exactly "Sim".
                            If vEstoque_NFe = "Sim" Then
                                Ajustar_Estoque()
                            End If
                            Gravar_Contas_Receber()
                            Lancar_Bd_NF_Saida_B()
                            Lancar_Bd_NF_Saida_A()

                            ' Every venda_a row of this customer still marked '000000000' gets this
                            ' invoice number, not only the sale in txt_id_venda. This is how all
                            ' sales added for the same customer end up on one invoice.
                            sql = "update venda_a set numero_nf = ? where numero_nf = '000000000' and id_cliente = ?"
                            Criar_Comando(sql, txt_nr_nfe.Text, txt_cliente_codigo.Text).Execute()

                            ' Without an item id, every venda_b row still marked '000000000'
                            ' receives the number, with no sale or customer filter. With an item
                            ' id, only that single item row of the sale does.
                            If txt_id_venda.Text <> "" And txt_id_item.Text = "" Then
                                sql = "update venda_b set numero_nf = ? where numero_nf = '000000000'"
                                Criar_Comando(sql, txt_nr_nfe.Text).Execute()
                            Else
                                sql = "update venda_b set numero_nf = ? where id_venda = ? and id_interno = ?"
                                Criar_Comando(sql, txt_nr_nfe.Text, txt_id_venda.Text, txt_id_item.Text).Execute()
                            End If

                            ' The same number is passed as both the first and second argument.
                            GeraNFE(txt_nr_nfe.Text, txt_nr_nfe.Text, dt_emissao.Value, "2")

                            bt_desfazer.Enabled = True
                            bt_gerar.Enabled = True
                            ' Focus is moved to the sale id before Rotina_Limpar runs, and the
                            ' first tab is shown so the next invoice can start with a new sale.
                            txt_id_venda.Focus()
                            Rotina_Limpar()
                            tab_controle.SelectedTab = TabPage1
                        End If
                    Else
                        MsgBox("Informe o peso líquido.", MsgBoxStyle.Information, "Informação.")
                        tab_controle.SelectedTab = TabPage2
                        txt_peso_liquido.Focus()
                    End If
                Else
                    MsgBox("Informe o peso bruto.", MsgBoxStyle.Information, "Informação.")
                    tab_controle.SelectedTab = TabPage2
                    txt_peso_bruto.Focus()
                End If
            Else
                MsgBox("Informe a quantidade de volume que será transportada.", MsgBoxStyle.Information, "Informação.")
                tab_controle.SelectedTab = TabPage2
                txt_quantidade.Focus()
            End If
        Else
            MsgBox("Informe quem irá pagar o frete.", MsgBoxStyle.Information, "Informação.")
            tab_controle.SelectedTab = TabPage2
            cmb_frete_por_conta.Focus()
        End If
    End Sub

End Class
