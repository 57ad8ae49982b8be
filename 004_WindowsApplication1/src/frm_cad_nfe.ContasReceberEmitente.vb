' Fills the issuer fields of the NF-e form from the empresa table, clears them again, works out
' product totals and a markup from the sale tables, and writes the invoice's installments into the
' ct_rec receivables table. All of it runs through the shared ADO connection Conexao and the
' form-level recordsets TB and TBPesq, and the work variables are shared across the form.
' Gravar_Contas_Receber reads txt_vlr_icms_subst, which Gerar_Valores_NFe resets to "0,00". So the
' order of these two calls decides whether the first installment carries the substitution ICMS.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Convert
Imports System.Runtime.InteropServices.Marshal
Imports System.Math
Imports ADODB
Imports Crystal_Report4
Imports NFe.Danfe
Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form
#Region " Codigo gerado pelo Windows Form Designer "

    ''' <summary>
    ''' Doubles backslashes and single quotes so that form text can sit inside a quoted SQL literal.
    ''' For example, D'Ávila becomes D''Ávila, and the quote stays part of the value instead of
    ''' ending the string.
    ''' </summary>
    Private Function Sql_Texto(ByVal vTexto As String) As String
        Return Replace(Replace(vTexto, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Does nothing unless txt_nr_nfe has text. Otherwise it inserts one open ct_rec title per row
    ''' of the installment grid, all under the number in txt_numero_nf, and tells the user once at
    ''' the end if any row failed.
    ''' </summary>
    Private Sub Gravar_Contas_Receber()
        If txt_nr_nfe.Text <> "" Then
            ' The counter starts at 1 for the first grid row and goes up on every pass, even after
            ' a failure. Each installment code therefore stays tied to its row position.
            vContador = 1
            Dim vFalha_Parcela As Boolean = False
            ' vPesquisa0 is set to 0 first, so a row beyond the 24th keeps that value, because
            ' none of the codes below match it.
            For vIndex0 = 0 To dbg_dividir_parcelamento.RowCount - 1
                vPesquisa0 = 0
                ' Picks the three-letter installment code from the row position. The middle letter
                ' runs A to J, then L to V, then X and Z, skipping K, W and Y, and the 24th row
                ' gets BAE.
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
                ' While the installments are stored, any runtime error just moves on to the next
                ' statement, so a failed row or insert does not stop the loop over the remaining
                ' installments; the user is told after it.
                On Error Resume Next
                ' The substitution ICMS is added only to the first installment. With two rows of
                ' 100,00 and ST of 15,00, the amounts stored are 115.00 and 100.00.
                If txt_vlr_icms_subst.Text > 0 Then
                    If vPesquisa0 = "AAE" Then
                        ' "##0.00" has no thousands separator, so the decimal comma that the
                        ' form's culture produces is the only comma, and the insert below swaps it
                        ' for a point.
                        vValor = Format(dbg_dividir_parcelamento.Rows(vIndex0).Cells("dbg_valor").Value + CDbl(txt_vlr_icms_subst.Text), "##0.00")
                    Else
                        vValor = Format(CDbl(dbg_dividir_parcelamento.Rows(vIndex0).Cells("dbg_valor").Value), "##0.00")
                    End If
                Else
                    vValor = Format(CDbl(dbg_dividir_parcelamento.Rows(vIndex0).Cells("dbg_valor").Value), "##0.00")
                End If
                ' The due date passes through the date picker, which is left showing the last
                ' installment's date after the loop.
                dt_inicial_vencimento.Value = CDate(dbg_dividir_parcelamento.Rows(vIndex0).Cells("dbg_data_vencimento").Value)
                ' The principal and the total both get the installment amount, and interest, fine
                ' and discount are zero. Each title is stored with cost center 000000, observation
                ' "Nota fiscal", today's date as the posting date, no boleto, duplicata marked as
                ' issued and status Aberto. Both dates use yyyy/MM/dd.
                sql = _
                "insert into ct_rec(id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto, valor_total,data_vencimento,id_fp,id_ccusto,observacao,data_lancamento,boleto_emitido,duplicata_emitida,status) values ('" & _
                Sql_Texto(txt_numero_nf.Text) & "', '" & vPesquisa0 & "','" & Sql_Texto(txt_cliente_codigo.Text) & "','" & Sql_Texto(txt_cliente.Text) & "','" & _
                Replace(vValor, ",", ".") & "','0.00', '0.00','0.00','" & Replace(vValor, ",", ".") & "','" & Format(dt_inicial_vencimento.Value, "yyyy/MM/dd") & "', '" & Sql_Texto(txt_forma_pgto.Text) & "','000000','Nota fiscal','" & Format(Now, "yyyy/MM/dd") & "','Nao','Sim','Aberto')"
                Conexao.Execute(sql)
                ' An error raised anywhere in this pass before this check sets the flag, whether
                ' it comes from a bad grid value or date or from a failed insert.
                If Err.Number <> 0 Then vFalha_Parcela = True
                vContador = vContador + 1
            Next
            ' Restores normal error handling, so errors after the loop raise again.
            On Error GoTo 0
            If vFalha_Parcela Then
                MsgBox("Nem todas as parcelas foram gravadas corretamente no contas a receber. Verifique.", MsgBoxStyle.Information, "Informação.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Blanks the issuer fields and puts the country back to "Brasil". txt_numero_emitente,
    ''' txt_modelo and txt_serie_nfe are filled by Atualizar_Dados_Emitente but are not cleared
    ''' here.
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
    ''' Reads only the first empresa record into the issuer fields. A missing value shows a message
    ''' and leaves that control as it was, so stale text can remain. If the table is empty, nothing
    ''' changes and no message appears.
    ''' </summary>
    Private Sub Atualizar_Dados_Emitente()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' depends on.
        TB.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' A Null field reads as empty, so it shows its message.
            On Error Resume Next
            ' The handler set above stays active until the end of the routine, covering every
            ' field read below.
            If "" & TB.Fields("cnpj").Value <> "" Then
                txt_cnpj_dados_emitente.Text = TB.Fields("cnpj").Value
            Else
                MsgBox("CNPJ do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("razao_social").Value <> "" Then
                txt_razao_social.Text = TB.Fields("razao_social").Value
            Else
                MsgBox("Razão Social do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("ie").Value <> "" Then
                txt_inscricao_estadual.Text = TB.Fields("ie").Value
            Else
                MsgBox("I.E. do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("endereco").Value <> "" Then
                txt_endereco_dados_emitente.Text = TB.Fields("endereco").Value
            Else
                MsgBox("Endereco do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("numero").Value <> "" Then
                txt_numero_emitente.Text = TB.Fields("numero").Value
            Else
                MsgBox("Numero do endereço do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("bairro").Value <> "" Then
                txt_bairro_dados_emitente.Text = TB.Fields("bairro").Value
            Else
                MsgBox("Bairro do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("cep").Value <> "" Then
                txt_cep_dados_emitente.Text = TB.Fields("cep").Value
            Else
                MsgBox("CEP do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("uf").Value <> "" Then
                txt_uf_dados_emitente.Text = TB.Fields("uf").Value
            Else
                MsgBox("U.F. do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("cidade").Value <> "" Then
                txt_municipio_dados_emitente.Text = TB.Fields("cidade").Value
            Else
                MsgBox("Cidade do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("endereco").Value <> "" Then
                txt_endereco_dados_emitente.Text = TB.Fields("endereco").Value
            Else
                MsgBox("Endereco do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("telefone_1").Value <> "" Then
                txt_telefone_dados_emitente.Text = TB.Fields("telefone_1").Value
            Else
                MsgBox("Telefone do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("codigo_uf").Value <> "" Then
                txt_cod_uf_dados_emitente.Text = TB.Fields("codigo_uf").Value
            Else
                ' A missing UF code falls back to "35" with no message, unlike the other fields.
                txt_cod_uf_dados_emitente.Text = "35"
            End If
            If "" & TB.Fields("cod_mod_dcto_fiscal").Value <> "" Then
                txt_modelo.Text = TB.Fields("cod_mod_dcto_fiscal").Value
            Else
                MsgBox("Modelo da NFe do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("serie").Value <> "" Then
                txt_serie_nfe.Text = TB.Fields("serie").Value
            Else
                MsgBox("Série do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("codigo_municipio").Value <> "" Then
                txt_cod_municipio_dados_emitente.Text = TB.Fields("codigo_municipio").Value
            Else
                MsgBox("Código do município do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            If "" & TB.Fields("chave_nfe").Value <> "" Then
                txt_chave_nfe_emitente.Text = TB.Fields("chave_nfe").Value
            Else
                MsgBox("Chave da NF-e do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            ' The emission form and purpose are forced to "1 - Normal" whenever an empresa record
            ' exists, whatever the table holds.
            cmb_forma_emissao.Text = "1 - Normal"
            cmb_finalidade.Text = "1 - Normal"
            If "" & TB.Fields("nome_fantasia").Value <> "" Then
                txt_nome_fantasia_emitente.Text = TB.Fields("nome_fantasia").Value
            Else
                MsgBox("Nome fantasia do emitente não informado.", MsgBoxStyle.Information, "Informação.")
            End If
            ' CRT is the only field whose absence is reported as a critical error.
            If "" & TB.Fields("crt").Value = "" Then
                MsgBox("CRT não informado.", MsgBoxStyle.Critical, "Erro.")
            Else
                txt_crt_emitente.Text = TB.Fields("crt").Value
            End If

            ' Keeps the country filled even when it was blank before loading.
            If txt_pais_dados_emitente.Text = "" Then
                txt_pais_dados_emitente.Text = "Brasil"
            End If

        End If
        ' Reached in both branches, so the recordset is closed even when the table has no rows.
        TB.Close()
    End Sub
    Private Sub Marcar_Venda_B()

    End Sub
    ''' <summary>
    ''' Clears the tax and expense fields, then works in one of two modes. With a sale but no item,
    ''' it totals the client's unbilled sales. With both a sale and an item, it loads that item's
    ''' total and computes a markup against its purchase cost.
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

            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' Filters by client and by numero_nf '000000000', not by the sale number in the form,
            ' so every such sale of the client is summed.
            TB.Open("Select * from venda_a where id_cliente = '" & Sql_Texto(txt_cliente_codigo.Text) & "' and numero_nf = '000000000'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    TBPesq = New Recordset
                    TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                    TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        Do While TBPesq.EOF = False
                            ' Adds to whatever the total fields already hold, since neither is
                            ' reset first. Starting from "0,00" with items of 40 and 60, both
                            ' fields end at 100,00.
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
            Dim vIndex0 As Integer
            vIndex0 = 0
            vSoma_Total = 0
            txt_quantidade.Text = "0"
            ' The item's total is loaded only when the NF total is empty or zero, so a total that
            ' is already set is kept.
            If txt_vlr_total_nf.Text = "0,00" Or txt_vlr_total_nf.Text = "" Then
                TBPesq = New Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                TBPesq.Open("Select * from venda_b where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "' and id_interno = '" & CInt(txt_id_item.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    txt_vlr_total_prod.Text = TBPesq.Fields("valor_total").Value
                    txt_vlr_total_nf.Text = TBPesq.Fields("valor_total").Value
                End If
                TBPesq.Close()
            End If


            vSoma_Total = 0
            TBPesq = New Recordset
            TBPesq.CursorLocation = CursorLocationEnum.adUseClient
            ' Sums the valor_total of the nf_compra_b rows linked to this sale item, and this sum
            ' becomes the cost base for the markup.
            TBPesq.Open("Select * from nf_compra_b where id_venda = '" & Sql_Texto(txt_id_venda.Text) & "' and id_interno_venda = '" & CInt(txt_id_item.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                Do While TBPesq.EOF = False
                    vSoma_Total = vSoma_Total + TBPesq.Fields("valor_total").Value
                    TBPesq.MoveNext()
                Loop
            End If
            TBPesq.Close()

            ' Both values must be positive, which also keeps the division away from zero.
            If (txt_vlr_total_prod.Text > 0) And (vSoma_Total > 0) Then
                ' The ratio is rounded to two decimals before the seven-place display. For a
                ' product total of 100,00 over a cost of 30,00, it becomes 3,33 rather than
                ' 3,3333333.
                vMarkup = Format(txt_vlr_total_prod.Text / vSoma_Total, "##0.00")
                txt_markup.Text = Format(vMarkup, "#0.0000000")
            End If

        End If
    End Sub

#End Region
End Class
