' Stores an invoice's product lines in nf_saida_b, then changes one stored line so that the lines
' add up to the product total typed on the form. Lines come from one of two places. If a sale id
' is set and no item id is set, they come from the product grid. If both are set, they come from
' the nf_compra_b records of that sale item, priced with the form's markup. With no sale id,
' nothing is inserted and only the reconciliation runs. The grid path also sums approximate taxes
' from tbl_ncm into the invoice remarks. Recordsets, the connection, the sql text and the
' accumulators are shared form variables that this method overwrites.
Imports System.Runtime.InteropServices
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal. Nothing and DBNull become an empty string,
    ''' and each backslash and each single quote is doubled, so O'Brien becomes O''Brien.
    ''' </summary>
    Private Function Sql_Txt(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Every insert and every later query filters on txt_nr_nfe and frm_menu.TXT_ID_EMPRESA, so
    ''' both must hold the current invoice number and company before this runs.
    ''' </summary>
    Private Sub Lancar_Bd_NF_Saida_B()

        If txt_id_venda.Text <> "" And txt_id_item.Text = "" Then
            ' Resets the tax accumulators so figures from an earlier call do not carry into this
            ' invoice.
            vValor_Aprox_Tributos = 0
            vAliq_Aprox_Tributos = 0
            Dim vFalha_Linha As Boolean = False
            For i = 0 To dbg_produto_nf.RowCount - 1
                ' While the rows are stored, errors are skipped, so a failed insert or NCM
                ' lookup on one row does not stop the remaining rows.
                On Error Resume Next
                ' Grid columns map as follows: 0 product id, 1 barcode, 2 description, 3 unit, 4
                ' quantity, 5 unit price, 6 line total, 7 NCM. cf is fixed to 00, and cst takes
                ' characters 3 to 5 of the CFOP text. Commas become dots so numbers reach SQL in
                ' invariant form.
                sql = "insert into nf_saida_b(id_cliente,numero_nf,id_produto,descricao_produto,cf,cst,cod_um," & _
                        "quantidade,valor_unitario,valor_desconto," & _
                        "valor_total,aliquota_icms,aliquota_ipi,valor_ipi," & _
                       "estoque_anterior,lancado_estoque,cfop,nota_impressa,valor_icms,peso_total_bruto,peso_total_liquido,complemento,iva,base_icms,ncm_sh,codigo_barras,reducao_icms,base_calculo_subst,valor_icms_subst,id_empresa) " & _
                      "values ('" & Sql_Txt(txt_cliente_codigo.Text) & "','" & Sql_Txt(txt_nr_nfe.Text) & "'" & _
                      ",'" & Sql_Txt(dbg_produto_nf.Rows(i).Cells(0).Value) & "','" & Sql_Txt(dbg_produto_nf.Rows(i).Cells(2).Value) & "','" & "00" & "','" & _
                        Sql_Txt(Mid(cmb_cfop.Text, 3, 3)) & "', " & "'" & Sql_Txt(dbg_produto_nf.Rows(i).Cells(3).Value) & "','" & _
                        Sql_Txt(Replace(dbg_produto_nf.Rows(i).Cells(4).Value, ",", ".")) & "','" & Sql_Txt(Replace(dbg_produto_nf.Rows(i).Cells(5).Value, ",", ".")) & "','" & "0.00" & "','" & _
                        Sql_Txt(Replace(dbg_produto_nf.Rows(i).Cells(6).Value, ",", ".")) & "','" & "0.00" & "', " & "'" & "0.00" & "','0','0','" & "Sim" & "','" & Sql_Txt(cmb_cfop.Text) & "','" & "Nao" & "','" & "0.00" & "', " & "'" & "0.00" & "','" & "0.00" & "','" & "" & "', '" & Sql_Txt(vIVA) & "','" & Sql_Txt(vBase_ICMS) & "', '" & _
                        Sql_Txt(dbg_produto_nf.Rows(i).Cells(7).Value) & "','" & Sql_Txt(dbg_produto_nf.Rows(i).Cells(1).Value) & "','" & "0.00" & "','" & "0.00" & "', " & "'" & "0.00" & "','" & Sql_Txt(frm_menu.TXT_ID_EMPRESA.Text) & "')"
                Conexao.Execute(sql)
                ' Only an error raised by the insert is recorded here, and it blocks the remarks
                ' and the reconciliation after the loop.
                If Err.Number <> 0 Then vFalha_Linha = True

                TBProd = New ADODB.Recordset
                TBProd.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBProd.Open("Select * from tbl_ncm where ncm = '" & Sql_Txt(dbg_produto_nf.Rows(i).Cells(7).Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TBProd.RecordCount > 0 Then

                    vImposto_Federal = TBProd.Fields("imposto_federal").Value
                    vImposto_Estadual = TBProd.Fields("imposto_estadual").Value

                    ' Percentages from tbl_ncm are applied to the line total. A total of 200 with
                    ' federal 10 and state 18 gives 20 + 36 = 56 added to the running sum.
                    vImposto_Federal = dbg_produto_nf.Rows(i).Cells(6).Value * (vImposto_Federal / 100)
                    vImposto_Estadual = dbg_produto_nf.Rows(i).Cells(6).Value * (vImposto_Estadual / 100)

                    vValor_Aprox_Tributos += vImposto_Federal + vImposto_Estadual

                    ' The rate is recomputed from the running sum on every matching row, so the
                    ' final value reflects all rows. A sum of 56 against an invoice total of 400
                    ' gives 14.
                    vAliq_Aprox_Tributos = ((vValor_Aprox_Tributos / CDbl(txt_vlr_total_nf.Text)) * 100)
                End If
                TBProd.Close()
            Next
            On Error GoTo 0
            ' Leaving here also skips the total reconciliation, so partially stored lines keep
            ' their original values.
            If vFalha_Linha Then
                MsgBox("Nem todos os produtos foram gravados na nota; os valores não foram ajustados.", MsgBoxStyle.Information, "Informação.")
                Exit Sub
            End If

            ' The text is appended to the existing remarks, so calling this again repeats the
            ' phrase. Format uses the current culture's decimal separator.
            cmb_obs_nota.Text = cmb_obs_nota.Text & "/Doc.Emitido por ME ou EPP Optante pelo Simples Nacional. Vlr Aprox.Tributos R$" & Format(vValor_Aprox_Tributos, "##0.00") & "(" & Format(vAliq_Aprox_Tributos, "##0.00") & ") Fonte IBPT Lei 12.741/2012"
        Else
            If txt_id_venda.Text <> "" And txt_id_item.Text <> "" Then
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' CInt on the item id throws if the field is not numeric. The On Error Resume Next
                ' above belongs to the other branch and does not cover this.
                TBPesq.Open("Select * from nf_compra_b where id_venda = '" & Sql_Txt(txt_id_venda.Text) & "' and id_interno_venda = '" & CInt(txt_id_item.Text) & "' and id_empresa = '" & Sql_Txt(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    vContador = 1
                    vValor_Aprox_Tributos = 0
                    vAliq_Aprox_Tributos = 0
                    Do While Not TBPesq.EOF
                        vQuantidade = TBPesq.Fields("quantidade").Value
                        ' The purchase unit price is multiplied by the markup and rounded to two
                        ' decimals, and the line total is rounded again. For example, 10.456 × 1.5
                        ' = 15.684 → 15.68, and 3 × 15.68 = 47.04.
                        vValor_Unitario_Item = TBPesq.Fields("valor_unitario").Value * CDbl(txt_markup.Text)
                        Dim vConta As Double = CDbl(vValor_Unitario_Item.ToString)
                        ' Formatting and parsing both use the current culture, so the round trip
                        ' only rounds. The later Replace turns a comma separator into a dot for
                        ' SQL.
                        vValor_Unitario_Item = CDbl(vConta.ToString("#0.00"))
                        vSoma5 = vQuantidade * vValor_Unitario_Item
                        Dim vConta2 As Double = CDbl(vSoma5.ToString)
                        vSoma5 = CDbl(vConta2.ToString("#0.00"))

                        ' id_produto is the loop counter padded to six digits, so the first record
                        ' gets 000001. cf is a single space and cst comes from vCST.
                        sql = "insert into nf_saida_b(id_cliente,numero_nf,id_produto,descricao_produto,cf,cst,cod_um,quantidade," & _
                              "valor_unitario,valor_desconto, valor_total,aliquota_icms,aliquota_ipi,valor_ipi," & _
                             "estoque_anterior,lancado_estoque,cfop,nota_impressa,valor_icms,peso_total_bruto,peso_total_liquido,complemento,iva,ncm_sh,base_calculo_subst,valor_icms_subst,codigo_barras,reducao_icms,id_empresa) " & _
                            "values ('" & Sql_Txt(txt_cliente_codigo.Text) & "', '" & Sql_Txt(txt_nr_nfe.Text) & "','" & vContador.ToString.PadLeft(6, "0"c) & "','" & Sql_Txt(TBPesq.Fields("descricao_produto").Value) & "', " & _
                              "'" & " " & "', '" & Sql_Txt(vCST) & "', " & "'" & Sql_Txt(TBPesq.Fields("unidade_medida").Value) & "','" & Sql_Txt(Replace(TBPesq.Fields("quantidade").Value, ",", ".")) & "', '" & Replace(vValor_Unitario_Item, ",", ".") & "', " & _
                              "'" & "0.00" & "','" & Replace(vSoma5, ",", ".") & "', '" & "0.00" & "','" & "0.00" & "','" & "0.00" & "', " & "'" & "0.00" & "','" & "Sim" & "','" & Sql_Txt(cmb_cfop.Text) & "','" & "Nao" & "','" & "0.00" & "', " & _
                              "'" & "0.00" & "', '" & "0.00" & "','" & "" & "', '" & "0.00" & "', '" & Sql_Txt(TBPesq.Fields("ncm_sh").Value) & "', " & "'" & "0.00" & "', '" & "0.00" & "', '" & "" & "','" & "0.00" & "','" & Sql_Txt(frm_menu.TXT_ID_EMPRESA.Text) & "')"
                        Conexao.Execute(sql)

                        TBPesq.MoveNext()
                        vContador += 1
                    Loop
                End If
                TBPesq.Close()
            End If
        End If

        ' soma os produtos lançados

        Dim vSoma_Atual, vSoma_Atual2 As Double

        ' Both sums read the same column and are always equal. They total every stored line of
        ' this invoice, including lines from earlier calls.
        vSoma_Atual = 0
        vSoma_Atual2 = 0

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from nf_saida_b where numero_nf = '" & Sql_Txt(txt_nr_nfe.Text) & "' and id_empresa = '" & Sql_Txt(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                vSoma_Atual += TBPesq.Fields("valor_total").Value
                vSoma_Atual2 += TBPesq.Fields("valor_total").Value
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()

        Dim vSoma_Atual_X As Double = CDbl(vSoma_Atual.ToString)
        Dim vSoma_Atual2_X As Double = CDbl(vSoma_Atual2.ToString)

        ' The sums are rounded to two decimals before comparison, so floating-point residue does
        ' not trigger an adjustment.
        vSoma_Atual = CDbl(vSoma_Atual_X.ToString("#0.00"))
        vSoma_Atual2 = CDbl(vSoma_Atual2_X.ToString("#0.00"))


        ' The text field is converted to Double implicitly. A non-numeric value throws here. Equal
        ' totals take neither branch and change nothing.
        If vSoma_Atual < txt_vlr_total_prod.Text Then
            Dim vSoma_Saldo As Double
            vSoma_Saldo = Format(CDbl(txt_vlr_total_prod.Text) - vSoma_Atual, "0.00")

            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Rows are scanned in ascending quantidade order. Only the first row whose unit price
            ' exceeds the difference is changed. If no row qualifies, the shortfall stays.
            TBPesq.Open("Select * from nf_saida_b where id_empresa = '" & Sql_Txt(frm_menu.TXT_ID_EMPRESA.Text) & "' and numero_nf = '" & Sql_Txt(txt_nr_nfe.Text) & "' and quantidade >= '1' order by quantidade", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                Do While Not TBPesq.EOF
                    If TBPesq.Fields("valor_unitario").Value > vSoma_Saldo Then

                        Dim vCont_produto As Integer = TBPesq.Fields("codigo_interno").Value
                        ' The shortfall is spread over the row's quantity. With a difference of
                        ' 0.03, quantity 3 and unit price 15.68, the unit becomes 15.69 and the
                        ' total goes from 47.04 to 47.07.
                        sql = "update nf_saida_b SET valor_unitario = '" & Replace(TBPesq.Fields("valor_unitario").Value + (vSoma_Saldo / TBPesq.Fields("quantidade").Value), ",", ".") & "', valor_total = '" & Replace(TBPesq.Fields("valor_total").Value + vSoma_Saldo, ",", ".") & "' where codigo_interno = '" & vCont_produto & "' and id_empresa = '" & Sql_Txt(frm_menu.TXT_ID_EMPRESA.Text) & "'"
                        Conexao.Execute(sql)

                        Exit Do
                    End If

                    TBPesq.MoveNext()
                Loop

            End If
            TBPesq.Close()

        Else
            ' The excess is computed with an implicit conversion of the text field and rounded the
            ' same way as the sums.
            If vSoma_Atual > txt_vlr_total_prod.Text Then

                Dim vSoma_Saldo As Double
                vSoma_Saldo = vSoma_Atual - txt_vlr_total_prod.Text
                Dim vSoma_Saldo_X As Double = CDbl(vSoma_Saldo.ToString)
                vSoma_Saldo = CDbl(vSoma_Saldo_X.ToString("#0.00"))
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPesq.Open("Select * from nf_saida_b where id_empresa = '" & Sql_Txt(frm_menu.TXT_ID_EMPRESA.Text) & "' and numero_nf = '" & Sql_Txt(txt_nr_nfe.Text) & "' and quantidade >= '1' ORDER BY QUANTIDADE", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    Do While Not TBPesq.EOF
                        If TBPesq.Fields("valor_unitario").Value > vSoma_Saldo Then

                            Dim vCont_produto As Integer = TBPesq.Fields("codigo_interno").Value

                            vSoma1 = TBPesq.Fields("valor_unitario").Value
                            vSoma2 = TBPesq.Fields("quantidade").Value
                            vSoma_Total = 0
                            ' The excess is removed per unit, and the total is rebuilt from the
                            ' new unit price without rounding. With an excess of 0.06 and quantity
                            ' 3, 15.68 becomes 15.66 and the total 46.98.
                            vSoma1 -= vSoma_Saldo / TBPesq.Fields("quantidade").Value

                            vSoma2 = TBPesq.Fields("quantidade").Value
                            vSoma_Total = vSoma1 * vSoma2

                            sql = "update nf_saida_b set valor_unitario = '" & Replace(vSoma1, ",", ".") & "', valor_total = '" & Replace(vSoma_Total, ",", ".") & _
                                  "' where id_empresa = '" & Sql_Txt(frm_menu.TXT_ID_EMPRESA.Text) & "' and codigo_interno = '" & vCont_produto & "'"
                            Conexao.Execute(sql)

                            ' Leaving the loop limits the correction to a single row, matching the
                            ' shortfall branch.
                            Exit Do
                        End If

                        TBPesq.MoveNext()
                    Loop

                End If
                TBPesq.Close()
            End If
        End If
    End Sub

End Class
