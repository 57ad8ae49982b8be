' Restricts and normalizes the stock, weight, tax and commission text boxes of the product form,
' and resolves the unit, family, subfamily and supplier combo boxes to their ids. Each KeyPress
' handler passes the typed character to SoNumeros and cancels the key when the result is zero. The
' LostFocus handlers on the weight, tax and commission boxes then rewrite the typed text as a
' two-decimal number. When focus leaves a combo, its handler queries the Conexao connection
' through the shared TB recordset field, using a parameterized lookup by description, and copies
' the id into the matching text box. For the family it also copies the discount and surcharge
' percentages, and each lookup closes TB at its end.
Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' This box and the next three get only the key filter; unlike the weight, tax and commission
    ''' boxes, they are not reformatted when focus leaves.
    ''' </summary>
    Private Sub txt_estoque_minimo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_estoque_minimo.KeyPress
        ' Asc gives the character code, narrowed to Short here; SoNumeros returns a code, and this
        ' handler treats a returned zero as a rejection.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            ' Setting Handled stops the TextBox from inserting the character, so a rejected key
            ' never reaches Text.
            e.Handled = True
        End If
    End Sub
    Private Sub txt_estoque_maximo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_estoque_maximo.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_valor_ultima_compra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_ultima_compra.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_ultima_qtde_comprado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ultima_qtde_comprado.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    '---------------------------------------------------------------
    Private Sub txt_peso_bruto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_peso_bruto.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Runs when the user leaves the box, so whatever got past the key filter is normalized into a
    ''' number here.
    ''' </summary>
    Private Sub txt_peso_bruto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_peso_bruto.LostFocus
        If txt_peso_bruto.Text <> "" Then
            ' Double.TryParse parses with the current culture, so the decimal separator it accepts
            ' follows the regional settings. Text that does not parse gives zero.
            Dim NR As Double
            ' The Boolean result of TryParse is ignored; NR is left at zero on failure, which is
            ' what gets written back.
            Double.TryParse(txt_peso_bruto.Text, NR)
            ' "#0.00" keeps at least one integer digit and two decimals, using the current
            ' culture's separator: under a comma-decimal culture "12,3" parses to 12.3 and is
            ' written back as "12,30".
            txt_peso_bruto.Text = NR.ToString("#0.00")
        Else
            ' An empty box gets the literal text "0,00", written with a comma whatever the
            ' culture, while non-empty text uses the culture's own separator.
            txt_peso_bruto.Text = "0,00"
        End If
    End Sub
    '--------------------------------------------------------
    Private Sub txt_peso_liquido_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_peso_liquido.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same normalization as the gross-weight box: parse with the current culture, fall back to
    ''' zero, and rewrite with two decimals.
    ''' </summary>
    Private Sub txt_peso_liquido_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_peso_liquido.LostFocus
        If txt_peso_liquido.Text <> "" Then
            Dim NR As Double
            Double.TryParse(txt_peso_liquido.Text, NR)
            txt_peso_liquido.Text = NR.ToString("#0.00")
        Else
            txt_peso_liquido.Text = "0,00"
        End If
    End Sub
    '---------------------------------------------------------------
    Private Sub txt_aliquota_icms_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_aliquota_icms.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Values are not range-checked, so a rate of 250 is kept and shown as "250,00" under a
    ''' comma-decimal culture.
    ''' </summary>
    Private Sub txt_aliquota_icms_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_aliquota_icms.LostFocus
        If txt_aliquota_icms.Text <> "" Then
            Dim NR As Double
            Double.TryParse(txt_aliquota_icms.Text, NR)
            txt_aliquota_icms.Text = NR.ToString("#0.00")
        Else
            txt_aliquota_icms.Text = "0,00"
        End If
    End Sub
    '-----------------------------------------------------------------
    Private Sub txt_iva_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_iva.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_iva_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_iva.LostFocus
        If txt_iva.Text <> "" Then
            Dim NR As Double
            Double.TryParse(txt_iva.Text, NR)
            txt_iva.Text = NR.ToString("#0.00")
        Else
            txt_iva.Text = "0,00"
        End If
    End Sub
    '-----------------------------------------------------------------
    Private Sub txt_red_icms_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_red_icms.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_red_icms_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_red_icms.LostFocus
        If txt_red_icms.Text <> "" Then
            Dim NR As Double
            Double.TryParse(txt_red_icms.Text, NR)
            txt_red_icms.Text = NR.ToString("#0.00")
        Else
            txt_red_icms.Text = "0,00"
        End If
    End Sub
    '-----------------------------------------------------------------
    Private Sub txt_comissao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same normalization as the weight and tax boxes, so a commission typed as "abc" is shown as
    ''' zero.
    ''' </summary>
    Private Sub txt_comissao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao.LostFocus
        If txt_comissao.Text <> "" Then
            Dim NR As Double
            Double.TryParse(txt_comissao.Text, NR)
            txt_comissao.Text = NR.ToString("#0.00")
        Else
            txt_comissao.Text = "0,00"
        End If
    End Sub
    '-----------------------------------------------
    Private Sub cmb_unidade_medida_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_unidade_medida.LostFocus
        ' Nothing is looked up for an empty combo, so clearing it leaves txt_unidade_medida
        ' holding the last id found.
        If Not cmb_unidade_medida.Text = "" Then
            ' TB is a field shared by all four lookups; each handler assigns a fresh recordset to
            ' it instead of reusing the previous one.
            TB = New ADODB.Recordset
            ' A client-side cursor fetches the whole result, which makes RecordCount return the
            ' real row count tested below.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conexao
            Cmd.CommandText = "Select * from um where descricao_um = ?"
            ' The description is bound to the ? placeholder as a parameter sized to the text's
            ' length, so quotes in the text do not change the SQL.
            Cmd.Parameters.Append(Cmd.CreateParameter("descricao_um", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_unidade_medida.Text), cmb_unidade_medida.Text))
            TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Only the current (first) row is read; if several units share the description,
                ' that row's id is the one used.
                txt_unidade_medida.Text = TB.Fields("id_um").Value
            Else
                ' On no match the message appears and txt_unidade_medida keeps its previous value.
                MsgBox("Registro não encontrato.", MsgBoxStyle.Critical, "Erro de pesquisa")
            End If
            TB.Close()
        End If
    End Sub
    '---------------------------------------------------
    Private Sub cmb_familia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_familia.LostFocus
        If Not cmb_familia.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conexao
            Cmd.CommandText = "Select * from familia where descricao_familia = ?"
            Cmd.Parameters.Append(Cmd.CreateParameter("descricao_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_familia.Text), cmb_familia.Text))
            TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' From here to the end of the procedure, any runtime error, such as a missing
                ' column, skips just that statement, so the boxes may be only partly filled;
                ' TB.Close is covered too.
                On Error Resume Next
                txt_familia.Text = TB.Fields("id_familia").Value
                ' "##0.00" writes the family's percentages with two decimals, so a desc_a of 5
                ' shows as "5.00" or "5,00" depending on the culture.
                txt_desconto_a.Text = Format(TB.Fields("desc_a").Value, "##0.00")
                txt_desconto_b.Text = Format(TB.Fields("desc_b").Value, "##0.00")
                txt_desconto_c.Text = Format(TB.Fields("desc_c").Value, "##0.00")
                txt_mais_ipi.Text = Format(TB.Fields("ipi").Value, "##0.00")
                txt_mais_icms.Text = Format(TB.Fields("icms").Value, "##0.00")
                txt_mais_frete.Text = Format(TB.Fields("frete").Value, "##0.00")
                txt_mais_outros.Text = Format(TB.Fields("outros").Value, "##0.00")

            Else
                ' On no match, the id, discount and surcharge boxes all keep whatever they held
                ' before.
                MsgBox("Registro não encontrato.", MsgBoxStyle.Critical, "Erro de pesquisa")
            End If
            TB.Close()
        End If
    End Sub
    '----------------------------------
    Private Sub cmb_sub_familia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_sub_familia.LostFocus
        ' Same lookup pattern as the unit and family combos, this time against the subfamilia
        ' table.
        If Not cmb_sub_familia.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conexao
            Cmd.CommandText = "Select * from subfamilia where descricao_subfamilia = ?"
            Cmd.Parameters.Append(Cmd.CreateParameter("descricao_subfamilia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_sub_familia.Text), cmb_sub_familia.Text))
            TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_sub_familia.Text = TB.Fields("id_subfamilia").Value
            Else
                MsgBox("Registro não encontrato.", MsgBoxStyle.Critical, "Erro de pesquisa")
            End If
            TB.Close()
        End If
    End Sub
    '-----------------------------------------
    Private Sub cmb_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.LostFocus
        ' The supplier is matched by comparing the combo text with razao_social, so the id is
        ' filled only when the query's = test finds a row.
        If Not cmb_fornecedor.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conexao
            Cmd.CommandText = "Select * from fornecedor where razao_social = ?"
            Cmd.Parameters.Append(Cmd.CreateParameter("razao_social", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_fornecedor.Text), cmb_fornecedor.Text))
            TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_fornecedor.Text = TB.Fields("id_fornecedor").Value
            Else
                MsgBox("Registro não encontrato.", MsgBoxStyle.Critical, "Erro de pesquisa")
            End If
            ' Closing here releases the recordset before the next lookup assigns a new one to TB.
            TB.Close()
        End If
    End Sub
End Class
