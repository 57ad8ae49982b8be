' Builds the item lines of an outgoing invoice in nf_saida_b, then forces their sum to match the
' product total typed on the form. With a sale id and no item id, it copies the items of every
' venda_a sale of the client whose numero_nf is '000000000', adding each product's NCM from
' produto. With both ids, it copies the matching nf_compra_b rows, applying the markup and
' rounding their prices. Either way, it then sums valor_total for the invoice number and moves any
' cent difference onto one row. All SQL is built by concatenation, with text passed through
' SqlTexto and numbers given a dot decimal separator.
Imports ADODB
Imports ADODB.CursorLocationEnum
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum

Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

#Region "Lançar Base de Dados NF Saida B"

    ''' <summary>
    ''' Reads form controls and shared recordset fields. If txt_id_venda is empty no rows are
    ''' inserted, but the reconciliation at the end still runs against whatever rows already exist
    ''' for txt_nr_nfe.
    ''' </summary>
    Private Sub Lancar_Bd_NF_Saida_B()

        If txt_id_venda.Text <> "" And txt_id_item.Text = "" Then

            Dim vNcm As String

            'Select para encontrar o ID Automatico executando o Select no Banco de Dados.
            TB = New Recordset
            ' A client-side cursor makes RecordCount return the real row count, and every loop
            ' here checks it is above zero before MoveFirst.
            TB.CursorLocation = adUseClient
            TB.Open("Select * from venda_a where id_cliente = '" & SqlTexto(txt_cliente_codigo.Text) & "' and numero_nf = '000000000'", Conexao, adOpenDynamic, adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    vPesquisa0 = TB.Fields("id_venda").Value
                    ' The three nested levels use three different recordsets (TB, TBPesq,
                    ' TBPesq1), so opening an inner query never replaces the cursor the outer loop
                    ' is walking.
                    TBPesq = New Recordset
                    TBPesq.CursorLocation = adUseClient
                    TBPesq.Open("Select * from venda_b where id_venda = '" & SqlTexto(vPesquisa0) & "'", Conexao, adOpenDynamic, adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        Do While Not TBPesq.EOF
                            TBPesq1 = New Recordset
                            TBPesq1.CursorLocation = adUseClient
                            TBPesq1.Open("Select * from produto where id_produto = '" & SqlTexto(TBPesq.Fields("codigo_produto").Value) & "'", Conexao, adOpenDynamic, adLockOptimistic)
                            ' Reset for each item so a product missing from produto gets an empty
                            ' NCM instead of the previous item's value.
                            vNcm = ""
                            If TBPesq1.RecordCount > 0 Then
                                TBPesq1.MoveFirst()
                                vNcm = TBPesq1.Fields("ncm").Value

                            End If
                            TBPesq1.Close()

                            ' The column list and value list must stay in the same order. The cst
                            ' column gets characters 3 to 5 of the CFOP combo text, so a text of
                            ' "5102" gives "02". Quantities and prices have commas swapped for
                            ' dots so the SQL always sees a dot decimal separator.
                            sql = "insert into nf_saida_b(id_cliente,numero_nf,id_produto,descricao_produto,cf,cst,cod_um,quantidade,valor_unitario,valor_desconto,valor_total,aliquota_icms,aliquota_ipi,valor_ipi,estoque_anterior,lancado_estoque,cfop,nota_impressa,valor_icms,peso_total_bruto,peso_total_liquido,complemento,iva,base_icms,ncm_sh,codigo_barras,reducao_icms,base_calculo_subst,valor_icms_subst) values ('" & _
                                                        SqlTexto(txt_cliente_codigo.Text) & "','" & _
                                                        SqlTexto(txt_nr_nfe.Text) & "','" & _
                                                        SqlTexto(TBPesq.Fields("codigo_produto").Value) & "','" & _
                                                        SqlTexto(TBPesq.Fields("descricao_produto").Value) & "','" & _
                                                        "00" & "','" & _
                                                        SqlTexto(Mid(cmb_cfop.Text, 3, 3)) & "', " & _
                                                        "'" & SqlTexto(TBPesq.Fields("codigo_um").Value) & "','" & _
                                                        Replace(TBPesq.Fields("quantidade").Value, ",", ".") & "','" & _
                                                        Replace(TBPesq.Fields("valor_final").Value, ",", ".") & "','" & _
                                                        "0.00" & "','" & _
                                                        Replace(TBPesq.Fields("valor_total").Value, ",", ".") & "','" & _
                                                        "0.00" & "', " & _
                                                        "'" & "0.00" & "','0','0','" & _
                                                        "Sim" & "','" & _
                                                        SqlTexto(cmb_cfop.Text) & "','" & _
                                                        "Nao" & "','" & _
                                                         "0.00" & "', " & _
                                                        "'" & Replace(TBPesq.Fields("peso_total_bruto").Value, ",", ".") & "','" & _
                                                        Replace(TBPesq.Fields("peso_total_liquido").Value, ",", ".") & "','" & _
                                                        SqlTexto(TBPesq.Fields("complemento").Value) & "', '" & _
                                                        SqlTexto(vIVA) & "','" & _
                                                        SqlTexto(vBase_ICMS) & "', '" & _
                                                        SqlTexto(vNcm) & "','" & _
                                                        SqlTexto(TBPesq.Fields("codigo_barras_produto").Value) & "','" & _
                                                        "0.00" & "','" & _
                                                        "0.00" & "', " & _
                                                        "'" & "0.00" & "')"

                            ' Each item is inserted by its own statement, so an error partway
                            ' leaves the rows already inserted in place.
                            Conexao.Execute(sql)
                            TBPesq.MoveNext()
                        Loop
                    End If
                    TBPesq.Close()
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        ElseIf txt_id_venda.Text <> "" And txt_id_item.Text <> "" Then

            Dim AjustaValorSoma As Double

            TBPesq = New Recordset
            TBPesq.CursorLocation = adUseClient

            ' CInt throws if the item box is not an integer, and CDbl below throws the same way
            ' for a non-numeric markup.
            TBPesq.Open("Select * from nf_compra_b where id_venda = '" & SqlTexto(txt_id_venda.Text) & "' and id_interno_venda = '" & CInt(txt_id_item.Text) & "'", Conexao, adOpenDynamic, adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()

                ' Numbering restarts at 1 on each call and is written, zero-padded to six digits,
                ' as id_produto, so the first row gets "000001".
                vContador = 1
                Do While Not TBPesq.EOF

                    vQuantidade = TBPesq.Fields("quantidade").Value
                    ' Worked case: unit 10.00 with markup 1.35 gives 13.5, rounded through "#0.00"
                    ' to 13.50; quantity 3 then gives a total of 40.50, rounded the same way.
                    vValor_Unitario_Item = TBPesq.Fields("valor_unitario").Value * CDbl(txt_markup.Text)
                    AjustaValorSoma = CDbl(vValor_Unitario_Item.ToString())
                    vValor_Unitario_Item = CDbl(AjustaValorSoma.ToString("#0.00"))

                    vSoma5 = vQuantidade * vValor_Unitario_Item
                    AjustaValorSoma = CDbl(vSoma5.ToString())
                    vSoma5 = CDbl(AjustaValorSoma.ToString("#0.00"))

                    ' Here id_produto is the padded counter rather than a product code, cst comes
                    ' from vCST, cf is a single space, and complemento and codigo_barras are left
                    ' empty.
                    sql = "insert into nf_saida_b(id_cliente,numero_nf,id_produto,descricao_produto,cf,cst,cod_um,quantidade,valor_unitario,valor_desconto, valor_total,aliquota_icms,aliquota_ipi,valor_ipi,estoque_anterior,lancado_estoque,cfop,nota_impressa,valor_icms,peso_total_bruto,peso_total_liquido,complemento,iva,ncm_sh,base_calculo_subst,valor_icms_subst,codigo_barras,reducao_icms) values ('" & _
                    SqlTexto(txt_cliente_codigo.Text) & "', " & _
                    "'" & SqlTexto(txt_nr_nfe.Text) & "','" & _
                    vContador.ToString().PadLeft(6, "0"c) & "','" & _
                    SqlTexto(TBPesq.Fields("descricao_produto").Value) & "', '" & _
                    " " & "', '" & _
                    SqlTexto(vCST) & "', " & _
                    "'" & SqlTexto(TBPesq.Fields("unidade_medida").Value) & "','" & _
                    Replace(TBPesq.Fields("quantidade").Value, ",", ".") & "', '" & _
                    Replace(vValor_Unitario_Item, ",", ".") & "', " & _
                    "'" & "0.00" & "','" & _
                    Replace(vSoma5, ",", ".") & "', '" & _
                    "0.00" & "','" & _
                    "0.00" & "','" & _
                    "0.00" & "', " & _
                    "'" & "0.00" & "','" & _
                    "Sim" & "','" & _
                    SqlTexto(cmb_cfop.Text) & "','" & _
                    "Nao" & "','" & _
                    "0.00" & "', '" & _
                    "0.00" & "', '" & _
                    "0.00" & "','" & _
                    "" & "', '" & _
                    "0.00" & "', '" & _
                    SqlTexto(TBPesq.Fields("ncm_sh").Value) & "', " & _
                    "'" & "0.00" & "', '" & _
                    "0.00" & "', '" & _
                    "" & "','" & _
                    "0.00" & "')"

                    Conexao.Execute(sql)

                    TBPesq.MoveNext()
                    vContador = vContador + 1
                Loop

            End If
            TBPesq.Close()

        End If

        ' Sums every nf_saida_b row with this invoice number, including rows left from earlier
        ' runs, not only the ones just inserted.
        Dim vSoma As Double = 0.0
        Dim vTotal_Produto As Double = 0.0

        TBPesq = New Recordset
        TBPesq.CursorLocation = adUseClient
        TBPesq.Open("Select * from nf_saida_b where numero_nf = '" & SqlTexto(txt_nr_nfe.Text) & "'", Conexao, adOpenDynamic, adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                vSoma += TBPesq.Fields("valor_total").Value
                vTotal_Produto += TBPesq.Fields("valor_total").Value
                TBPesq.MoveNext()
            Loop

        End If
        TBPesq.Close()

        'Ajusta valor de acordo com duas casas decimais transformadas em string
        Dim AjustaDoubleItemTotalGeral As Double = CDbl(vSoma.ToString())
        Dim AjustaDoubleTotalProduto As Double = CDbl(vTotal_Produto.ToString())
        ' Rounding through "#0.00" and back keeps the comparison with the typed total at two
        ' decimals, so floating-point residue alone does not trigger an adjustment.
        vSoma = CDbl(AjustaDoubleItemTotalGeral.ToString("#0.00"))
        vTotal_Produto = CDbl(AjustaDoubleTotalProduto.ToString("#0.00"))

        '' VERIFICA SE A SOMA DOS ITENS É MENOR DO QUE O TOTAL DOS PRODUTOS; CASO SIM,
        '' ATUALIZA O PRIMEIRO ITEM CUJO VALOR UNITARIO SUPERE A DIFERENCA PARA INCLUIR O RESTANTE
        If vSoma < CDbl(txt_vlr_total_prod.Text) Then

            Dim Valor_Adicional As Double
            ' The shortfall is rounded to cents; a typed total of 100.00 against a sum of 99.97
            ' gives 0.03.
            Valor_Adicional = Format(CDbl(txt_vlr_total_prod.Text) - vSoma, "0.00")

            TBPesq = New Recordset
            TBPesq.CursorLocation = adUseClient
            ' Only rows whose quantidade passes the >= '1' filter are candidates, in ascending
            ' quantity order, so the first qualifying line with the smallest quantity takes the
            ' whole difference.
            TBPesq.Open("Select * from nf_saida_b where numero_nf = '" & SqlTexto(txt_nr_nfe.Text) & "' and quantidade >= '1' order by quantidade", Conexao, adOpenDynamic, adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                Do While Not TBPesq.EOF

                    ' The first row whose unit price exceeds the difference absorbs all of it,
                    ' spread over its quantity. With 0.03 and quantity 3, the unit price rises by
                    ' 0.01 and the total by 0.03. If no row qualifies, nothing is changed.
                    If TBPesq.Fields("valor_unitario").Value > Valor_Adicional Then
                        Dim campo As Integer = TBPesq.Fields("codigo_interno").Value
                        ' The new unit price is stored without rounding, so 0.01 spread over
                        ' quantity 3 adds 0.00333… to valor_unitario while valor_total rises by
                        ' exactly 0.01.
                        sql = "update nf_saida_b SET valor_unitario = '" & Replace(TBPesq.Fields("valor_unitario").Value + (Valor_Adicional / TBPesq.Fields("quantidade").Value), ",", ".") & "', valor_total = '" & Replace(TBPesq.Fields("valor_total").Value + Valor_Adicional, ",", ".") & "' where codigo_interno = '" & campo & "'"
                        Conexao.Execute(sql)
                        Exit Do
                    End If
                    TBPesq.MoveNext()
                Loop

            End If
            TBPesq.Close()


        ElseIf vSoma > CDbl(txt_vlr_total_prod.Text) Then

            Dim Valor_Resultante As Double
            Dim AjustaValorSoma As Double

            ' Excess example: a sum of 100.05 against 100.00 gives 0.05, rounded to cents before a
            ' row is chosen.
            Valor_Resultante = vSoma - CDbl(txt_vlr_total_prod.Text)
            AjustaValorSoma = CDbl(Valor_Resultante.ToString())
            Valor_Resultante = CDbl(AjustaValorSoma.ToString("#0.00"))

            TBPesq = New Recordset
            TBPesq.CursorLocation = adUseClient
            TBPesq.Open("Select * from nf_saida_b where numero_nf = '" & SqlTexto(txt_nr_nfe.Text) & "' and quantidade >= '1' ORDER BY QUANTIDADE", Conexao, adOpenDynamic, adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                Do While Not TBPesq.EOF

                    ' Requiring the unit price to exceed the excess, with quantity at least 1,
                    ' keeps the reduced unit price above zero. For example, unit 2.00 and quantity
                    ' 5 with an excess of 0.05 becomes 1.99 with a total of 9.95.
                    If TBPesq.Fields("valor_unitario").Value > Valor_Resultante Then
                        Dim campo As Integer = TBPesq.Fields("codigo_interno").Value
                        vSoma1 = TBPesq.Fields("valor_unitario").Value
                        vSoma2 = TBPesq.Fields("quantidade").Value
                        vSoma_Total = 0
                        vSoma1 = (vSoma1 - (Valor_Resultante / TBPesq.Fields("quantidade").Value))
                        vSoma2 = TBPesq.Fields("quantidade").Value
                        ' Unlike the shortfall branch, the total is recomputed as the new unit
                        ' price times quantity instead of adjusting the stored total.
                        vSoma_Total = (vSoma1 * vSoma2)
                        sql = "update nf_saida_b set valor_unitario = '" & Replace(vSoma1, ",", ".") & "', valor_total = '" & Replace(vSoma_Total, ",", ".") & "' where codigo_interno = '" & campo & "'"
                        Conexao.Execute(sql)

                        Exit Do
                    End If

                    TBPesq.MoveNext()
                Loop
            End If
            TBPesq.Close()


        End If

    End Sub

    ' Escapa um valor de texto para uso entre aspas simples no SQL do MySQL
    Private Shared Function SqlTexto(ByVal valor As Object) As String
        ' Null or DBNull field values become an empty string, so a missing database value is
        ' written as ''.
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        ' Backslashes are doubled first because MySQL treats a backslash as an escape; quotes are
        ' then doubled, so D'agua becomes D''agua.
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function
#End Region

End Class
