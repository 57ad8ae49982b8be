' Fills the invoice form's issuer fields from the current company's record, totals pending sales
' or a single sale item for the invoice, and writes or removes receivable installments in ct_rec.
' Every query and statement goes through Criar_Comando_Parametros, which binds values positionally
' as text to the shared Conexao. The methods reuse the shared fields TB and TBPesq, creating a new
' recordset on each call, so one method's recordset must be closed before another method reassigns
' it. Numeric text is formatted and re-read with CDbl, and literals such as "0,00" assume a
' culture whose decimal separator is the comma.
Imports SyroVo.mod_funcoes
Imports SyroVo.mod_acbr_nfe
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports SyroVo.mod_controle_ct_rec
Imports SyroVo

Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one ct_rec title per row of dbg_dividir_parcelamento, in row order. It runs only when
    ''' txt_nr_nfe holds text, but the stored id_titulo comes from txt_numero_nf. Interest, fine and
    ''' discount are fixed at '0.00', and the entry date is today.
    ''' </summary>
    Private Sub Gravar_Contas_Receber()
        If txt_nr_nfe.Text <> "" Then
            Dim vRow As Integer
            ' vContador counts rows from 1 and picks the installment code. Rows 1 to 24 each get a
            ' fixed three-letter code. From row 25 on, vPesquisa0 keeps the "0" set at the top of
            ' each pass, so those rows share that code.
            vContador = 1
            Dim vFalha_Parcela As Boolean = False
            For vRow = 0 To dbg_dividir_parcelamento.RowCount - 1
                vPesquisa0 = "0"
                If vContador = 1 Then
                    vPesquisa0 = "AAE"
                ElseIf vContador = 2 Then
                    vPesquisa0 = "ABE"
                ElseIf vContador = 3 Then
                    vPesquisa0 = "ACE"
                ElseIf vContador = 4 Then
                    vPesquisa0 = "ADE"
                ElseIf vContador = 5 Then
                    vPesquisa0 = "AEE"
                ElseIf vContador = 6 Then
                    vPesquisa0 = "AFE"
                ElseIf vContador = 7 Then
                    vPesquisa0 = "AGE"
                ElseIf vContador = 8 Then
                    vPesquisa0 = "AHE"
                ElseIf vContador = 9 Then
                    vPesquisa0 = "AIE"
                ElseIf vContador = 10 Then
                    vPesquisa0 = "AJE"
                ElseIf vContador = 11 Then
                    vPesquisa0 = "ALE"
                ElseIf vContador = 12 Then
                    vPesquisa0 = "AME"
                ElseIf vContador = 13 Then
                    vPesquisa0 = "ANE"
                ElseIf vContador = 14 Then
                    vPesquisa0 = "AOE"
                ElseIf vContador = 15 Then
                    vPesquisa0 = "APE"
                ElseIf vContador = 16 Then
                    vPesquisa0 = "AQE"
                ElseIf vContador = 17 Then
                    vPesquisa0 = "ARE"
                ElseIf vContador = 18 Then
                    vPesquisa0 = "ASE"
                ElseIf vContador = 19 Then
                    vPesquisa0 = "ATE"
                ElseIf vContador = 20 Then
                    vPesquisa0 = "AUE"
                ElseIf vContador = 21 Then
                    vPesquisa0 = "AVE"
                ElseIf vContador = 22 Then
                    vPesquisa0 = "AXE"
                ElseIf vContador = 23 Then
                    vPesquisa0 = "AZE"
                ElseIf vContador = 24 Then
                    vPesquisa0 = "BAE"
                End If
                ' While the installments are stored, errors are skipped, so a failed conversion or
                ' insert does not stop the loop; the user is told after it.
                On Error Resume Next
                ' ICMS ST is added only to the installment coded "AAE", which is the first row.
                ' Example: rows of 100 and 100 with ICMS ST 15 store 115.00 and 100.00.
                If CDbl(txt_vlr_icms_subst.Text) > 0 Then
                    If vPesquisa0 = "AAE" Then
                        vValor = Format(dbg_dividir_parcelamento.Rows(vRow).Cells("dbg_valor").Value + CDbl(txt_vlr_icms_subst.Text), "##0.00")
                    Else
                        vValor = Format(CDbl(dbg_dividir_parcelamento.Rows(vRow).Cells("dbg_valor").Value), "##0.00")
                    End If
                Else
                    vValor = Format(CDbl(dbg_dividir_parcelamento.Rows(vRow).Cells("dbg_valor").Value), "##0.00")
                End If

                ' The grid's due date is routed through dt_inicial_vencimento so that CDate fails
                ' here, inside the error-skipping block, and the value reaches the statement
                ' formatted as yyyy/MM/dd.
                dt_inicial_vencimento.Value = CDate(dbg_dividir_parcelamento.Rows(vRow).Cells("dbg_data_vencimento").Value)
                sql = "insert into ct_rec(id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto, valor_total,data_vencimento,id_fp,id_ccusto,observacao,data_lancamento,boleto_emitido,duplicata_emitida,status,id_empresa,razao_social_empresa) values (?, ?, ?, ?, ?, '0.00', '0.00','0.00', ?, ?, ?, '000000','Nota fiscal', ?, 'Nao','Sim','Aberto', ?, ?)"
                ' The same value fills both valor_principal and valor_total. The comma of the
                ' culture-formatted amount becomes a dot, so "115,00" is sent as "115.00".
                ' Parameters follow the order of the ? placeholders.
                Criar_Comando_Parametros(sql, txt_numero_nf.Text, vPesquisa0, txt_cliente_codigo.Text, txt_cliente.Text, Replace(CStr(vValor), ",", "."), Replace(CStr(vValor), ",", "."), Format(dt_inicial_vencimento.Value, "yyyy/MM/dd"), txt_forma_pgto.Text, Format(Now, "yyyy/MM/dd"), frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text).Execute()
                ' Any error raised while handling this row marks the run as partly failed, but the
                ' loop carries on to the remaining rows.
                If Err.Number <> 0 Then vFalha_Parcela = True
                vContador = vContador + 1
            Next
            On Error GoTo 0
            If vFalha_Parcela Then
                MsgBox("Nem todas as parcelas foram gravadas corretamente no contas a receber. Verifique.", MsgBoxStyle.Information, "Informação.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Blanks the issuer fields before they are reloaded. The country resets to "Brasil" rather
    ''' than to empty.
    ''' </summary>
    Private Sub Limpar_Formulario_Emitente()
        txt_cnpj_dados_emitente.Text = ""
        txt_inscricao_estadual.Text = ""
        txt_razao_social.Text = ""
        txt_endereco_dados_emitente.Text = ""
        txt_complemento_dados_emitente.Text = ""
        txt_bairro_dados_emitente.Text = ""
        txt_cep_dados_emitente.Text = ""
        txt_pais_dados_emitente.Text = "Brasil"
        txt_uf_dados_emitente.Text = ""
        txt_cod_uf_dados_emitente.Text = ""
        txt_municipio_dados_emitente.Text = ""
        txt_telefone_dados_emitente.Text = ""
        txt_cod_municipio_dados_emitente.Text = ""
        txt_nome_fantasia_emitente.Text = ""
        txt_codigo_seg_emitente.Text = ""
        txt_chave_nfe_emitente.Text = ""
        txt_crt_emitente.Text = ""
    End Sub

    ''' <summary>
    ''' Loads the empresa row whose id_empresa matches the company selected in frm_menu and copies
    ''' each column into its issuer field. A blank or null column leaves the field unchanged and
    ''' usually shows a message, so the user may see several messages in a row. If no row matches,
    ''' nothing is filled and the recordset is just closed.
    ''' </summary>
    Private Sub Atualizar_Dados_Emitente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando_Parametros("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' With errors skipped, a missing column or failed assignment is passed over silently,
            ' and the remaining fields are still tried.
            On Error Resume Next
            ' Concatenating with "" turns a DBNull value into "", so null and empty columns take
            ' the same branch.
            If "" & TB.Fields("cnpj").Value <> "" Then
                txt_cnpj_dados_emitente.Text = TB.Fields("cnpj").Value
            Else
                MsgBox("CNPJ do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("razao_social").Value <> "" Then
                txt_razao_social.Text = TB.Fields("razao_social").Value
            Else
                MsgBox("Razão Social do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("ie").Value <> "" Then
                txt_inscricao_estadual.Text = TB.Fields("ie").Value
            Else
                MsgBox("I.E. do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("endereco").Value <> "" Then
                txt_endereco_dados_emitente.Text = TB.Fields("endereco").Value
            Else
                MsgBox("Endereco do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("numero").Value <> "" Then
                txt_numero_emitente.Text = TB.Fields("numero").Value
            Else
                MsgBox("Numero do endereço do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("bairro").Value <> "" Then
                txt_bairro_dados_emitente.Text = TB.Fields("bairro").Value
            Else
                MsgBox("Bairro do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("cep").Value <> "" Then
                txt_cep_dados_emitente.Text = TB.Fields("cep").Value
            Else
                MsgBox("CEP do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("uf").Value <> "" Then
                txt_uf_dados_emitente.Text = TB.Fields("uf").Value
            Else
                MsgBox("U.F. do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("cidade").Value <> "" Then
                txt_municipio_dados_emitente.Text = TB.Fields("cidade").Value
            Else
                MsgBox("Cidade do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("endereco").Value <> "" Then
                txt_endereco_dados_emitente.Text = TB.Fields("endereco").Value
            Else
                MsgBox("Endereco do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("telefone_1").Value <> "" Then
                txt_telefone_dados_emitente.Text = TB.Fields("telefone_1").Value
            Else
                MsgBox("Telefone do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("codigo_uf").Value <> "" Then
                txt_cod_uf_dados_emitente.Text = TB.Fields("codigo_uf").Value
            Else
                ' codigo_uf is the one column that gets a default ("35") instead of a message.
                txt_cod_uf_dados_emitente.Text = "35"
            End If
            If "" & TB.Fields("cod_mod_dcto_fiscal").Value <> "" Then
                txt_modelo.Text = TB.Fields("cod_mod_dcto_fiscal").Value
            Else
                MsgBox("Modelo da NFe do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("serie").Value <> "" Then
                txt_serie_nfe.Text = TB.Fields("serie").Value
            Else
                MsgBox("Série do emitente não informado.", vbInformation, "Informação.")
            End If
            If "" & TB.Fields("codigo_municipio").Value <> "" Then
                txt_cod_municipio_dados_emitente.Text = TB.Fields("codigo_municipio").Value
            Else
                MsgBox("Código do município do emitente não informado.", vbInformation, "Informação.")
            End If
            ' Emission form and purpose are always set to "1 - Normal", whatever the company
            ' record holds.
            cmb_forma_emissao.Text = "1 - Normal"
            cmb_finalidade.Text = "1 - Normal"
            If "" & TB.Fields("nome_fantasia").Value <> "" Then
                txt_nome_fantasia_emitente.Text = TB.Fields("nome_fantasia").Value
            Else
                MsgBox("Nome fantasia do emitente não informado.", vbInformation, "Informação.")
            End If
            ' A missing CRT is the only gap reported as critical.
            If "" & TB.Fields("crt").Value = "" Then
                MsgBox("CRT não informado.", vbCritical, "Erro.")
            Else
                txt_crt_emitente.Text = TB.Fields("crt").Value
            End If
            If txt_pais_dados_emitente.Text = "" Then
                txt_pais_dados_emitente.Text = "Brasil"
            End If
        End If
        TB.Close()
    End Sub

    Private Sub Marcar_Venda_B()

    End Sub

    ''' <summary>
    ''' Resets the tax, freight, insurance and other-expense fields to "0,00", then chooses a mode
    ''' by txt_id_venda and txt_id_item. With a sale and no item, it totals pending sales. With
    ''' both, it loads one item's value and derives a markup. With no sale, only the reset happens.
    ''' </summary>
    Private Sub Gerar_Valores_NFe()
        txt_base_calc_icms.Text = "0,00"
        txt_vlr_icms.Text = "0,00"
        txt_base_calc_icms_subst.Text = "0,00"
        txt_vlr_icms_subst.Text = "0,00"
        txt_vlr_ipi.Text = "0,00"
        txt_frete.Text = "0,00"
        txt_vlr_seguro.Text = "0,00"
        txt_outras_desp.Text = "0,00"
        If txt_id_venda.Text <> "" And txt_id_item.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Selects every venda_a of the client whose numero_nf is '000000000'. This query has
            ' no company filter.
            TB.Open(Criar_Comando_Parametros("Select * from venda_a where id_cliente = ? and numero_nf = '000000000'", txt_cliente_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' The totals restart once here. After the loop they hold the items of every
                ' pending sale.
                txt_vlr_total_prod.Text = "0,00"
                txt_vlr_total_nf.Text = "0,00"
                Do While Not TB.EOF
                    'Procura valores de Produto.
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq.Open(Criar_Comando_Parametros("Select * from venda_b where id_venda = ?", TB.Fields("id_venda").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        Do While Not TBPesq.EOF
                            ' Each item's valor_total is added to both totals by re-reading the
                            ' formatted text. Example: items of 50 and 30 in one sale and 20 in
                            ' another give "100,00" in both fields.
                            txt_vlr_total_prod.Text = Format(CDbl(txt_vlr_total_prod.Text) + TBPesq.Fields("valor_total").Value, "##0.00")
                            txt_vlr_total_nf.Text = Format(CDbl(txt_vlr_total_nf.Text) + TBPesq.Fields("valor_total").Value, "##0.00")
                            TBPesq.MoveNext()
                        Loop
                    End If
                    TBPesq.Close()
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        ElseIf txt_id_venda.Text <> "" And txt_id_item.Text <> "" Then

            Dim vPesquisa_Qt_Itens As Integer = 0
            vSoma_Total = 0
            ' In item mode the quantity is cleared to "0", and vSoma_Total restarts before it
            ' gathers purchase values.
            txt_quantidade.Text = "0"
            ' The item's value is loaded only while the invoice total is empty or "0,00". A total
            ' that is already set is kept and used for the markup below.
            If txt_vlr_total_nf.Text = "0,00" Or txt_vlr_total_nf.Text = "" Then
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' CInt then CStr normalises the item id, so "007" is matched as "7".
                TBPesq.Open(Criar_Comando_Parametros("Select * from venda_b where id_venda = ? and id_empresa = ? and id_interno = ?", txt_id_venda.Text, frm_menu.TXT_ID_EMPRESA.Text, CStr(CInt(txt_id_item.Text))), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then

                    TBPesq.MoveFirst()
                    txt_vlr_total_prod.Text = TBPesq.Fields("valor_total").Value
                    txt_vlr_total_nf.Text = TBPesq.Fields("valor_total").Value

                End If
                TBPesq.Close()
            End If
            vSoma_Total = 0
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Sums valor_total of every nf_compra_b row linked to the same sale item through
            ' id_interno_venda.
            TBPesq.Open(Criar_Comando_Parametros("Select * from nf_compra_b where id_venda = ? and id_empresa = ? and id_interno_venda = ?", txt_id_venda.Text, frm_menu.TXT_ID_EMPRESA.Text, CStr(CInt(txt_id_item.Text))), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                Do While Not TBPesq.EOF
                    vSoma_Total = vSoma_Total + TBPesq.Fields("valor_total").Value
                    TBPesq.MoveNext()
                Loop
            End If
            TBPesq.Close()
            ' Both values must be positive. This prevents division by zero, and otherwise
            ' txt_markup keeps its previous text.
            If CDbl(txt_vlr_total_prod.Text) > 0 And vSoma_Total > 0 Then
                ' The quotient is formatted to two decimals first, and that result is formatted
                ' again with seven for display. Example: 150 / 100 = 1.5 passes through "1,50".
                vMarkup = Format(CDbl(txt_vlr_total_prod.Text) / CDbl(vSoma_Total), "##0.00")
                txt_markup.Text = Format(vMarkup, "#0.0000000")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the ct_rec titles whose id_titulo equals the id_venda of each pending sale of the
    ''' client in the current company. Gravar_Contas_Receber keys titles by txt_numero_nf, so this
    ''' matches only titles stored under a sale id. If no sale matches, nothing is deleted.
    ''' </summary>
    Private Sub Deletar_Contas_Receber_Controle()
        vPesquisa0 = ""
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The id_cliente placeholder receives the value of txt_cliente_codigo.
        TB.Open(Criar_Comando_Parametros("Select * from venda_a where id_cliente = ? and numero_nf = '000000000' and id_empresa = ?", txt_cliente_codigo.Text, frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' The client-side recordset opens positioned on its first row, so the loop starts
            ' there without MoveFirst.
            Do While Not TB.EOF
                vPesquisa0 = TB.Fields("id_venda").Value
                Criar_Comando_Parametros("delete from ct_rec where id_titulo = ? and id_empresa = ?", vPesquisa0, frm_menu.TXT_ID_EMPRESA.Text).Execute()
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Builds an unexecuted text command on Conexao. Callers either call Execute on it or pass it
    ''' to Recordset.Open. Values bind to the ? placeholders strictly by position, so their order
    ''' must match the SQL.
    ''' </summary>
    Private Function Criar_Comando_Parametros(ByVal pTextoSql As String, ByVal ParamArray pValores() As Object) As ADODB.Command
        Dim vComando As New ADODB.Command
        vComando.ActiveConnection = Conexao
        vComando.CommandType = ADODB.CommandTypeEnum.adCmdText
        vComando.CommandText = pTextoSql
        For Each vParametro As Object In pValores
            ' Every value is sent as text. Concatenation turns Nothing or DBNull into "", and
            ' numbers become culture-formatted strings, which is why callers pre-format amounts
            ' and dates.
            Dim vTextoParametro As String = "" & vParametro
            ' The size is the text length plus one, so an empty value still gets size 1. Example:
            ' the value 12 becomes "12" with size 3.
            vComando.Parameters.Append(vComando.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(vTextoParametro) + 1, vTextoParametro))
        Next
        Return vComando
    End Function

End Class
