' Validates the electronic invoice (NF-e) form and, once the user confirms, splits the total into
' installments, records the note and its receivables, stamps the pending sales with the note
' number, emits the NF-e and resets the form. bt_salvar_Click drives the flow: it calls
' Dividir_Parcelamento, then reads the installment grid that method fills to build
' vHistorio_Parcelamento. Preencher_Quantidade_Produto_Nota fills in the note's weights from the
' customer's sales still numbered '000000000'. Carregar_Estado fills the two state combos, and
' cmb_transportadora_LostFocus copies a carrier's data into the shipping fields. The methods share
' the recordset TB, the connection Conexao and the sql string.
Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The checks run top to bottom and stop at the first empty or malformed field, so one click
    ''' reports only one problem; nothing is written until every check and the confirmation pass.
    ''' </summary>
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click


        If cmb_cfop.Text = "" Then
            MsgBox("Informe a C.F.O.P. para emissão da nota.", MsgBoxStyle.Information, "Informação")
            cmb_cfop.Focus()
            Exit Sub
        End If

        If txt_cond_pgto.Text = "" Then
            MsgBox("Informe a condição de pagamento para emissão da nota.", MsgBoxStyle.Information, "Informação.")
            cmb_cond_pgto.Focus()
            Exit Sub
        End If

        ' The total is compared as text, so only "" and exactly "0,00" count as a missing value
        ' here.
        If txt_vlr_total_nf.Text = "" Or txt_vlr_total_nf.Text = "0,00" Then
            MsgBox("Valor da nota incorreto. Verifique.", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If

        If txt_modelo.Text = "" Then
            MsgBox("Modelo da nota fiscal não informado. Verifique.", MsgBoxStyle.Information, "Informação.")
            txt_modelo.Focus()
            Exit Sub
        End If

        If txt_serie_nfe.Text = "" Then
            MsgBox("Série da nota fiscal não informada. Verifique.", MsgBoxStyle.Information, "Informação.")
            txt_serie_nfe.Focus()
            Exit Sub
        End If

        If cmb_forma_emissao.Text = "" Then
            MsgBox("Forma de emissão da nota fiscal não informada. Verifique.", MsgBoxStyle.Information, "Informação.")
            cmb_forma_emissao.Focus()
            Exit Sub
        End If

        If cmb_finalidade.Text = "" Then
            MsgBox("Finalidade da emissão da nota fiscal não informada. Verifique.", MsgBoxStyle.Information, "Informação.")
            cmb_finalidade.Focus()
            Exit Sub
        End If

        If cmb_tipo_emissao.Text = "" Then
            MsgBox("Tipo de emissão da nota fiscal não informado. Verifique.", MsgBoxStyle.Information, "Informação.")
            cmb_tipo_emissao.Focus()
            Exit Sub
        End If

        If cmb_frete_por_conta.Text = "" Then
            MsgBox("Escolha por conta de quem será o frete.", MsgBoxStyle.Information, "Informação.")
            cmb_frete_por_conta.Focus()
            Exit Sub
        End If

        If txt_quantidade.Text = "" Then
            MsgBox("Informe a quantidade de volumes.", MsgBoxStyle.Information, "Informação.")
            txt_quantidade.Focus()
            Exit Sub
        End If

        If txt_peso_bruto.Text = "" Then
            MsgBox("Informe o peso bruto do produto.", MsgBoxStyle.Information, "Informação.")
            txt_peso_bruto.Focus()
            Exit Sub
        End If

        If txt_peso_liquido.Text = "" Then
            MsgBox("Informe o peso líquido do produto.", MsgBoxStyle.Information, "Informação,")
            txt_peso_liquido.Focus()
            Exit Sub
        End If

        If cmb_tipo_pagamento.Text = "" Then
            MsgBox("Informe como será feito o pagamento.", MsgBoxStyle.Information, "Informação.")
            cmb_tipo_pagamento.Focus()
            Exit Sub
        End If

        If txt_cnpj_dados_cliente.Text = "" Then
            MsgBox("Informe o CNPJ/CPF do cliente.", MsgBoxStyle.Information, "Informação.")
            txt_cnpj_dados_cliente.Focus()
            Exit Sub
        End If

        If txt_endereco_dados_cliente.Text = "" Then
            MsgBox("Informe o endereço do cliente.", MsgBoxStyle.Information, "Informação.")
            txt_endereco_dados_cliente.Focus()
            Exit Sub
        End If

        If txt_numero_dados_cliente.Text = "" Then
            MsgBox("Informe o numero do endereço.", MsgBoxStyle.Information, "Informação.")
            txt_numero_dados_cliente.Focus()
            Exit Sub
        End If

        If txt_bairro_dados_cliente.Text = "" Then
            MsgBox("Informe o bairro do cliente.", MsgBoxStyle.Information, "Informação.")
            txt_bairro_dados_cliente.Focus()
            Exit Sub
        End If

        If txt_cep_dados_cliente.Text = "" Then
            MsgBox("Informe o CEP do cleinte.", MsgBoxStyle.Information, "Informação.")
            txt_cep_dados_cliente.Focus()
            Exit Sub
        End If

        ' Len counts characters, not digits: "01310100" passes, while "01310-100" has 9 characters
        ' and is refused.
        If Len(txt_cep_dados_cliente.Text) <> 8 Then
            MsgBox("Quantidade de numeros do CEP incorreto.", MsgBoxStyle.Information, "Informação.")
            txt_cep_dados_cliente.Focus()
            Exit Sub
        End If

        If txt_municipio_dados_cliente.Text = "" Then
            MsgBox("Informe o município do cliente.", MsgBoxStyle.Information, "Informação.")
            txt_municipio_dados_cliente.Focus()
            Exit Sub
        End If

        If txt_fone_fax_dados_cliente.Text = "" Then
            MsgBox("Informe o telefone do cliente.", MsgBoxStyle.Information, "Informação.")
            txt_fone_fax_dados_cliente.Focus()
            Exit Sub
        End If

        ' The phone needs at least 8 characters and has no upper limit, so "1133334444" passes and
        ' "3333444" does not.
        If Len(txt_fone_fax_dados_cliente.Text) < 8 Then
            MsgBox("Quantidade de número no telefone inválido.", MsgBoxStyle.Information, "Informação.")
            txt_fone_fax_dados_cliente.Focus()
            Exit Sub
        End If

        If txt_pais.Text = "" Then
            MsgBox("Informe o País de destino da nota.", MsgBoxStyle.Information, "Informação.")
            txt_pais.Focus()
            Exit Sub
        End If

        If txt_cod_mun_cliente.Text = "" Then
            MsgBox("Informe o código do municipio do cliente.", MsgBoxStyle.Information, "Informação.")
            txt_cod_mun_cliente.Focus()
            Exit Sub
        End If


        ' Every grid row is visited, but only rows with a value in column 3 are checked; columns 7
        ' to 12 are tested in order, and the first missing one ends the save without saying which
        ' row it was.
        Dim vCont As Integer
        For vCont = 0 To dbg_produto_nf.RowCount - 1
            ' Until the product checks end, runtime errors are skipped and execution
            ' resumes at the next statement.
            On Error Resume Next
            ' In a late-bound comparison a cell holding Nothing equals "", so an unfilled cell
            ' counts as missing just like an empty string.
            If dbg_produto_nf.Rows(vCont).Cells(3).Value <> "" Then

                If dbg_produto_nf.Rows(vCont).Cells(7).Value = "" Then
                    MsgBox("Falta NCM do produto.", MsgBoxStyle.Information, "Informação")
                    Exit Sub
                End If

                If dbg_produto_nf.Rows(vCont).Cells(8).Value = "" Then
                    MsgBox("Falta CFOP do produto.", MsgBoxStyle.Information, "Informação")
                    Exit Sub
                End If

                If dbg_produto_nf.Rows(vCont).Cells(9).Value = "" Then
                    MsgBox("Falta origem do produto.", MsgBoxStyle.Information, "Informação")
                    Exit Sub
                End If

                If dbg_produto_nf.Rows(vCont).Cells(10).Value = "" Then
                    MsgBox("Falta CST do produto.", MsgBoxStyle.Information, "Informação")
                    Exit Sub
                End If

                If dbg_produto_nf.Rows(vCont).Cells(11).Value = "" Then
                    MsgBox("Falta PIS do produto.", MsgBoxStyle.Information, "Informação")
                    Exit Sub
                End If

                If dbg_produto_nf.Rows(vCont).Cells(12).Value = "" Then
                    MsgBox("Falta COFINS do produto.", MsgBoxStyle.Information, "Informação")
                    Exit Sub
                End If


            End If
        Next
        ' Normal error handling is restored here, so failures in the saving steps below are raised
        ' rather than skipped.
        On Error GoTo 0

        ' The purpose is matched only by the first character of the combo text, and when that
        ' character is "4" a reference note number is also required.
        If Mid(cmb_finalidade.Text, 1, 1) = "4" Then
            If txt_nota_fiscal_referencia.Text = "" Then
                MsgBox("Informe o numero da nota fiscal de referencia.", MsgBoxStyle.Information, "Informação.")
                txt_nota_fiscal_referencia.Focus()
                Exit Sub
            End If
        End If


        ' 4 + 64 is vbYesNo plus vbInformation; answering No returns with nothing saved and the
        ' form unchanged.
        vPesquisa0 = MsgBox("Deseja imprimir a nota fiscal eletronica?", 4 + 64, "Informação.")
        If vPesquisa0 = vbYes Then

            ' The installment grid is rebuilt first because the history text below is assembled
            ' from its rows.
            Call Dividir_Parcelamento()

            vHistorio_Parcelamento = ""
            Dim vCont_Parcela As Integer
            For vCont_Parcela = 0 To dbg_dividir_parcelamento.RowCount - 1
                ' Column 1 holds the due date and column 0 the amount, so two rows give " Vcto:
                ' dd/MM/yyyy Valor 500.00 Vcto: dd/MM/yyyy Valor 500.00".
                vHistorio_Parcelamento = vHistorio_Parcelamento & " Vcto: " & dbg_dividir_parcelamento.Rows.Item(vCont_Parcela).Cells(1).Value & " Valor " & dbg_dividir_parcelamento.Rows.Item(vCont_Parcela).Cells(0).Value
            Next

            ' These steps run in a fixed order before the sales are stamped with txt_nr_nfe.Text
            ' below.
            Call Gerar_Numero_NFe()
            Call Deletar_Contas_Receber_Controle()

            ' Stock is adjusted only when vEstoque_NFe is exactly "Sim"; any other value skips it.
            If vEstoque_NFe = "Sim" Then
                Call Ajustar_Estoque()
            End If

            Call Gravar_Contas_Receber()
            Call Lancar_Bd_NF_Saida_B()
            Call Lancar_Bd_NF_Saida_A()

            ' Every sale of this customer in this company still marked '000000000' gets the new
            ' number, not only the sale on screen. Backslashes and quotes are doubled because MySQL
            ' treats both as special inside quoted strings.
            sql = "update venda_a set numero_nf = '" & Replace(Replace(txt_nr_nfe.Text, "\", "\\"), "'", "''") & "' where numero_nf = '000000000' and id_cliente = ? and id_empresa = '" & Replace(Replace(frm_menu.TXT_ID_EMPRESA.Text, "\", "\\"), "'", "''") & "'"
            ' The customer code fills the single ? placeholder through Criar_Comando_Parametros,
            ' while the note number and company are inlined as escaped literals.
            Criar_Comando_Parametros(sql, txt_cliente_codigo.Text).Execute()

            ' With a sale id but no item id, every venda_b row of the company still at '000000000'
            ' gets the number, whatever sale it belongs to; otherwise only the row matching both
            ' id_venda and id_interno is updated.
            If txt_id_venda.Text <> "" And txt_id_item.Text = "" Then

                sql = "update venda_b set numero_nf = '" & Replace(Replace(txt_nr_nfe.Text, "\", "\\"), "'", "''") & "' where numero_nf = '000000000' and id_empresa = '" & Replace(Replace(frm_menu.TXT_ID_EMPRESA.Text, "\", "\\"), "'", "''") & "'"
            Else
                sql = "update venda_b set numero_nf = '" & Replace(Replace(txt_nr_nfe.Text, "\", "\\"), "'", "''") & "' where id_venda = '" & Replace(Replace(txt_id_venda.Text, "\", "\\"), "'", "''") & "' and id_interno = '" & Replace(Replace(txt_id_item.Text, "\", "\\"), "'", "''") & "' and id_empresa = '" & Replace(Replace(frm_menu.TXT_ID_EMPRESA.Text, "\", "\\"), "'", "''") & "'"
            End If

            Conexao.Execute(sql)

            ' The same number is passed as both the start and the end of the range, so a single
            ' note is emitted.
            Call GeraNFE(txt_nr_nfe.Text, txt_nr_nfe.Text, dt_emissao.Value, "2")

            ' The undo and generate buttons are enabled only after a note has been emitted.
            bt_desfazer.Enabled = True
            bt_gerar.Enabled = True

            txt_id_venda.Focus()
            ' The access key and protocol are stored on the nf_saida_a row matched by
            ' txt_numero_nf; the statement reads the text boxes when it is built, before
            ' Rotina_Limpar runs.
            sql = "update nf_saida_a set chave_acesso = '" & Replace(Replace(txt_chave.Text, "\", "\\"), "'", "''") & "', protocolo = '" & Replace(Replace(txt_protocolo.Text, "\", "\\"), "'", "''") & "' where numero_nf = '" & Replace(Replace(txt_numero_nf.Text, "\", "\\"), "'", "''") & "' and id_empresa = '" & Replace(Replace(frm_menu.TXT_ID_EMPRESA.Text, "\", "\\"), "'", "''") & "'"
            Conexao.Execute(sql)
            Call Rotina_Limpar()

            tab_controle.SelectedTab = TabPage1
        End If


    End Sub

    ''' <summary>
    ''' The grid is cleared and rebuilt on every call, with column 0 holding the amount, column 1
    ''' the due date as dd/MM/yyyy and column 2 the three-digit installment number.
    ''' </summary>
    Private Sub Dividir_Parcelamento()

        dbg_dividir_parcelamento.Rows.Clear()
        ' An empty count becomes "0", which sends the split into the single-row branch.
        If txt_qtde_vezes.Text = "" Then
            txt_qtde_vezes.Text = "0"
        End If

        ' With zero installments a single row holds the full total, due today and numbered "001".
        If txt_qtde_vezes.Text = 0 Then
            vValor_Parcelas = txt_vlr_total_nf.Text
            vData_Vencimento = Format(Now, "dd/MM/yyyy")
            Dim RowIVA As New DataGridViewRow
            RowIVA.CreateCells(dbg_dividir_parcelamento)
            RowIVA.Cells(0).Value = Format(vValor_Parcelas, "###0.00")
            vData_Vencimento = Format(vData_Vencimento, "dd/MM/yyyy")
            RowIVA.Cells(1).Value = vData_Vencimento
            RowIVA.Cells(2).Value = "001"
            dbg_dividir_parcelamento.Rows.Add(RowIVA)
        Else
            ' The share is the total divided by txt_quantidade_parcelas, and CDbl reads the text
            ' using the current culture, so "1000,00" is 1000 under a comma-decimal locale.
            vValor_Parcelas = CDbl(txt_vlr_total_nf.Text) / CInt(txt_quantidade_parcelas.Text)
            ' From here to the end of the method a failing statement is skipped; a non-numeric
            ' txt_intervalo, for example, leaves a row with the previous due date.
            On Error Resume Next
            vContador = 1
            Do While vContador <= CInt(txt_qtde_vezes.Text)
                Dim RowIVA As New DataGridViewRow
                RowIVA.CreateCells(dbg_dividir_parcelamento)
                ' Each row is rounded on its own and the last row takes the remainder, so 1000 / 3
                ' is shown as 333.33, 333.33 and 333.34.
                If vContador = CInt(txt_qtde_vezes.Text) Then
                    RowIVA.Cells(0).Value = Format(CDbl(txt_vlr_total_nf.Text) - CDbl(Format(vValor_Parcelas, "#0.00")) * (vContador - 1), "#0.00")
                Else
                    RowIVA.Cells(0).Value = Format(vValor_Parcelas, "#0.00")
                End If

                ' Due dates chain through dt_inicial_vencimento: with a picker date D, a
                ' first-installment value of 30 and an interval of 30 give D+30, D+60 and D+90; a
                ' first-installment value of 0 moves the picker to today and makes the first row
                ' due today.
                If vContador = 1 Then
                    If CInt(txt_primeira_parcela.Text) = 0 Then
                        vData_Vencimento = Format(Now, "dd/MM/yyyy")
                        dt_inicial_vencimento.Value = Format(vData_Vencimento, "dd/MM/yyyy")
                    Else

                        vData_Vencimento = Format(dt_inicial_vencimento.Value, "dd/MM/yyyy")
                        vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_primeira_parcela.Text))
                        dt_inicial_vencimento.Value = Format(vData_Vencimento, "dd/MM/yyyy")
                    End If
                Else
                    vData_Vencimento = Format(dt_inicial_vencimento.Value, "dd/MM/yyyy")
                    vData_Vencimento = vData_Vencimento.AddDays(CInt(txt_intervalo.Text))
                    dt_inicial_vencimento.Value = Format(vData_Vencimento, "dd/MM/yyyy")
                End If
                RowIVA.Cells(1).Value = Format(vData_Vencimento, "dd/MM/yyyy")
                ' PadLeft yields "001", "002" and so on, matching the "001" of the
                ' single-installment case.
                RowIVA.Cells(2).Value = vContador.ToString.PadLeft(3, "0"c)
                dbg_dividir_parcelamento.Rows.Add(RowIVA)
                vContador = vContador + 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' The method does nothing when a quantity is already typed; otherwise it zeroes the quantity
    ''' and both weights, then sums peso_total_bruto and peso_total_liquido over every venda_b item
    ''' of this customer's venda_a sales that are still at '000000000'. Items of 10 and 5.5 give a
    ''' gross weight of 15.5, and the quantity stays "0,00".
    ''' </summary>
    Private Sub Preencher_Quantidade_Produto_Nota()

        If txt_quantidade.Text = "" Then
            txt_quantidade.Text = "0,00"
            txt_peso_bruto.Text = "0,00"
            txt_peso_liquido.Text = "0,00"

            ' A client-side cursor makes RecordCount report the real row count, which the check
            ' below relies on.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_cliente = '" & Replace(Replace(txt_cliente_codigo.Text, "\", "\\"), "'", "''") & "' and numero_nf = '000000000' and id_empresa = '" & Replace(Replace(frm_menu.TXT_ID_EMPRESA.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF

                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' TBPesq is opened anew for each sale and closed before the next one, while TB
                    ' stays open for the outer loop.
                    TBPesq.Open("Select * from venda_b where id_venda = '" & Replace(Replace(TB.Fields("id_venda").Value & "", "\", "\\"), "'", "''") & "' and id_empresa = '" & Replace(Replace(frm_menu.TXT_ID_EMPRESA.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        Do While Not TBPesq.EOF

                            ' Each item's weight is added to the current text converted back with
                            ' CDbl, so the running total passes through text, in the current
                            ' culture, on every step.
                            txt_peso_bruto.Text = CDbl(txt_peso_bruto.Text) + TBPesq.Fields("peso_total_bruto").Value
                            txt_peso_liquido.Text = CDbl(txt_peso_liquido.Text) + TBPesq.Fields("peso_total_liquido").Value

                            TBPesq.MoveNext()
                        Loop
                    End If
                    TBPesq.Close()

                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' The list holds 27 state codes with SP first, so SP is the first entry shown in both combos.
    ''' </summary>
    Private Sub Carregar_Estado()
        ' Each combo binds its own copy of the array through the form's BindingContext, so they
        ' keep separate current positions.
        Dim vEstado() As String = {"SP", "AC", "AL", "AM", "BA", "CE", "DF", "ES", "GO", "MA", "MT", "MS", "MG", "PA", "PR", "PE", "PI", "RJ", "RN", "RS", "RO", "RR", "SC", "SE", "TO", "AP", "PB"}
        cmb_uf_municipio.DataSource = vEstado
        cmb_uf_placa_veiculo.DataSource = vEstado.Clone()
    End Sub

    ''' <summary>
    ''' Nothing is looked up when the combo is empty. The name must match
    ''' razao_social_transportadora exactly, and the first matching record fills the carrier fields;
    ''' when no record matches, a message is shown and the fields keep their previous values.
    ''' </summary>
    Private Sub cmb_transportadora_LostFocus(sender As Object, e As EventArgs) Handles cmb_transportadora.LostFocus

        If cmb_transportadora.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from transportadora where razao_social_transportadora = '" & Replace(Replace(cmb_transportadora.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                ' Errors while reading the fields are skipped from here to the end of the method.
                On Error Resume Next
                ' A Null field becomes an empty string, so that text box is cleared rather than
                ' keeping its previous content.
                txt_transportadora.Text = TB.Fields("id_transportadora").Value & ""
                txt_cnpj.Text = TB.Fields("cnpj_transportadora").Value & ""
                txt_inscricao.Text = TB.Fields("inscricao_transportadora").Value & ""
                txt_endereco.Text = TB.Fields("endereco_transportadora").Value & ""
                txt_municipio.Text = TB.Fields("cidade_transportadora").Value & ""
                cmb_uf_municipio.Text = TB.Fields("uf_transportadora").Value & ""
                txt_placa_veiculo.Text = TB.Fields("placa_veiculo").Value & ""
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            End If
            ' TB is closed whether or not a record was found.
            TB.Close()
        End If
    End Sub

End Class
