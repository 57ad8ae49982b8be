' Handles the product registration form's price computation, field formatting and lookup of
' related records in the database through ADO. The price routine chains three percentage discounts
' and four percentage surcharges onto a base value to get a cost, then marks that cost up for
' wholesale and retail. LostFocus handlers normalise numeric boxes to two decimals and copy a code
' from each tax combo into its companion text box. Other LostFocus handlers resolve a typed
' description into its id with a parameterised query. All these queries reuse the shared recordset
' TB and connection Conexao, opening and closing TB within one handler.
Imports ADODB

Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces the cost, wholesale and retail texts from the form's boxes. Worked example: base
    ''' 100, discount A 10 gives 90, discount B 10 gives 81, IPI 5 gives 85.05, then a 20 wholesale
    ''' markup shows 102.06.
    ''' </summary>
    Private Sub Calcular_Preco_Produto()
        ' A box that CDbl cannot convert raises an error, and that error does not stop the
        ' routine; the remaining steps still run.
        On Error Resume Next
        ' Starts at 0, so a base of zero or less leaves it 0 and every later product stays 0.
        Dim Valor_Calculo As Double
        If CDbl(txt_valor_base.Text) > 0 Then
            Valor_Calculo = CDbl(txt_valor_base.Text)
        End If
        If CDbl(txt_desconto_a.Text) > 0 Then
            ' For a rate d between 0 and 100, d/100 - 1 is negative and Abs turns it into 1 -
            ' d/100. For example, 100 with 10 gives |100 * -0.9| = 90. The discounts compound
            ' instead of adding up.
            Valor_Calculo = Math.Abs((Valor_Calculo * ((CDbl(txt_desconto_a.Text) / 100) - 1)))
        End If
        If CDbl(txt_desconto_b.Text) > 0 Then
            Valor_Calculo = Math.Abs((Valor_Calculo * ((CDbl(txt_desconto_b.Text) / 100) - 1)))
        End If
        If CDbl(txt_desconto_c.Text) > 0 Then
            Valor_Calculo = Math.Abs((Valor_Calculo * ((CDbl(txt_desconto_c.Text) / 100) - 1)))
        End If
        If CDbl(txt_mais_ipi.Text) > 0 Then
            ' The surcharges also compound. A base of 100 with IPI 10 and ICMS 10 gives 121, not
            ' 120.
            Valor_Calculo = Valor_Calculo * (1 + Math.Abs((CDbl(txt_mais_ipi.Text) / 100)))
        End If
        If CDbl(txt_mais_icms.Text) > 0 Then
            Valor_Calculo = Valor_Calculo * (1 + Math.Abs((CDbl(txt_mais_icms.Text) / 100)))
        End If
        If CDbl(txt_mais_frete.Text) > 0 Then
            Valor_Calculo = Valor_Calculo * (1 + Math.Abs((CDbl(txt_mais_frete.Text) / 100)))
        End If
        If CDbl(txt_mais_outros.Text) > 0 Then
            Valor_Calculo = Valor_Calculo * (1 + Math.Abs((CDbl(txt_mais_outros.Text) / 100)))
        End If
        ' The cost is fixed here, before the markups. Wholesale and retail are both applied to
        ' this same cost and not to each other.
        txt_valor_custos.Text = Format(Valor_Calculo, "####0.00")
        If CDbl(txt_perc_atacado.Text) > 0 Then
            txt_valor_atacado.Text = Format(Valor_Calculo * Math.Abs((1 + (CDbl(txt_perc_atacado.Text) / 100))), "####0.00")
        Else
            txt_valor_atacado.Text = Format(Valor_Calculo, "#0.00")
        End If
        If CDbl(txt_perc_varejo.Text) > 0 Then
            txt_valor_varejo.Text = Format(Valor_Calculo * Math.Abs((1 + (CDbl(txt_perc_varejo.Text) / 100))), "####0.00")
        Else
            txt_valor_varejo.Text = Format(Valor_Calculo, "#0.00")
        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Setting MdiParent before Show makes the search form open as a child window inside
        ' frm_menu.
        frm_pesq_produto.MdiParent = frm_menu
        frm_pesq_produto.Show()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Only runs for non-empty text. It turns the chosen cost-centre description into its id, or
    ''' keeps focus on the combo when nothing matches.
    ''' </summary>
    Private Sub cmb_ccusto_LostFocus(sender As Object, e As EventArgs) Handles cmb_ccusto.LostFocus
        If cmb_ccusto.Text <> "" Then
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real row count, which the If below
            ' depends on.
            TB.CursorLocation = CursorLocationEnum.adUseClient
            Dim Comando As New ADODB.Command
            Comando.ActiveConnection = Conexao
            Comando.CommandText = "Select * from centro_custo where descricao_ccusto = ?"
            ' The text is bound as a parameter, not concatenated into the SQL. Math.Max keeps the
            ' declared size at least 1.
            Comando.Parameters.Append(Comando.CreateParameter("descricao_ccusto", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_ccusto.Text)), cmb_ccusto.Text))
            TB.Open(Comando, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' When several rows share the description, the id comes from whichever row the
                ' recordset is positioned on after opening.
                txt_ccusto.Text = TB.Fields("id_ccusto").Value
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                cmb_ccusto.Focus()
            End If
            ' TB is a shared field reused by every lookup, so it is closed before the handler
            ' returns.
            TB.Close()
        End If
    End Sub

    Private Sub bt_caminho_imagem_Click(sender As Object, e As EventArgs) Handles bt_caminho_imagem.Click
        Dim OD As New OpenFileDialog
        With OD
            .Title = "Abrir como" 'Informamos o título do formulário
            .FileName = "Nome do arquivo" 'Informamos o nome padrão do arquivo
            .Filter = "Arquivos imagem (*.jpg)|*.jpg"
        End With
        Dim resp As DialogResult = OD.ShowDialog()
        ' SafeFileName holds only the file name with no folder. Only the name is stored, and the
        ' image is loaded from a fixed library folder.
        Dim clClass As String = OD.SafeFileName
        txt_caminho_imagem.Text = clClass
        ' Errors are ignored from here on. If the file is missing from the library folder,
        ' FromFile fails and the picture box keeps its previous image.
        On Error Resume Next
        Dim imgAnterior As System.Drawing.Image = pct_caminho_imagem.Image
        pct_caminho_imagem.Image = System.Drawing.Bitmap.FromFile("c:\renvavo\biblioteca_img\" & clClass)
        ' The old image is disposed only when a new one actually replaced it, so a failed load
        ' never disposes the image still on display.
        If imgAnterior IsNot Nothing AndAlso pct_caminho_imagem.Image IsNot imgAnterior Then imgAnterior.Dispose()
    End Sub

    Private Sub txt_descricao_LostFocus(sender As Object, e As EventArgs) Handles txt_descricao.LostFocus
        txt_descricao.Text = txt_descricao.Text.ToUpper
    End Sub

    Private Sub txt_comissao_marceneiro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_comissao_marceneiro.KeyPress
        ' Rejects the keystroke when SoNumeros returns 0 for its character code. The same filter
        ' guards every numeric box below.
        If SoNumeros(Asc(e.KeyChar)) = 0 Then e.Handled = True
    End Sub

    Private Sub txt_comissao_marceneiro_LostFocus(sender As Object, e As EventArgs) Handles txt_comissao_marceneiro.LostFocus
        If txt_comissao_marceneiro.Text <> "" Then
            Dim Switch As Double
            ' The parse uses the current culture. When it fails, Switch stays 0, so unreadable
            ' text becomes 0 formatted with two decimals.
            Double.TryParse(txt_comissao_marceneiro.Text, Switch)
            txt_comissao_marceneiro.Text = Switch.ToString("#0.00")
        Else
            ' An empty box is filled with the literal written with a comma decimal separator, not
            ' formatted through the culture.
            txt_comissao_marceneiro.Text = "0,00"
        End If
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    Private Sub txt_medida_01_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_medida_01.KeyPress
        If SoNumeros(Asc(e.KeyChar)) = 0 Then e.Handled = True
    End Sub

    Private Sub txt_medida_01_LostFocus(sender As Object, e As EventArgs) Handles txt_medida_01.LostFocus
        If txt_medida_01.Text <> "" Then
            Dim Switch As Double
            Double.TryParse(txt_medida_01.Text, Switch)
            txt_medida_01.Text = Switch.ToString("#0.00")
        Else
            txt_medida_01.Text = "0,00"
        End If
    End Sub

    Private Sub txt_medida_02_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_medida_02.KeyPress
        If SoNumeros(Asc(e.KeyChar)) = 0 Then e.Handled = True
    End Sub

    Private Sub txt_medida_02_LostFocus(sender As Object, e As EventArgs) Handles txt_medida_02.LostFocus
        If txt_medida_02.Text <> "" Then
            Dim Switch As Double
            Double.TryParse(txt_medida_02.Text, Switch)
            txt_medida_02.Text = Switch.ToString("#0.00")
        Else
            txt_medida_02.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Runs even when the combo is empty, which is why the parameter size is floored at 1.
    ''' </summary>
    Private Sub cmb_produto_ref_LostFocus(sender As Object, e As EventArgs) Handles cmb_produto_ref.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        Dim Comando As New ADODB.Command
        Comando.ActiveConnection = Conexao
        Comando.CommandText = "Select * from produto where descricao = ?"
        Comando.Parameters.Append(Comando.CreateParameter("descricao", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_produto_ref.Text)), cmb_produto_ref.Text))
        TB.Open(Comando, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Every matching row overwrites the box in turn, so the id of the last row in the
            ' recordset is the one kept. When no row matches, the previous id stays.
            While TB.EOF = False
                txt_produto_ref.Text = TB.Fields("id_produto").Value
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub txt_quantidade_ref_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade_ref.KeyPress
        If SoNumeros(Asc(e.KeyChar)) = 0 Then e.Handled = True
    End Sub

    Private Sub txt_quantidade_ref_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade_ref.LostFocus
        If txt_quantidade_ref.Text <> "" Then
            Dim Switch As Double
            Double.TryParse(txt_quantidade_ref.Text, Switch)
            txt_quantidade_ref.Text = Switch.ToString("#0.00")
        Else
            txt_quantidade_ref.Text = "0,00"
        End If
    End Sub

    Private Sub cmb_sit_icms_LostFocus(sender As Object, e As EventArgs) Handles cmb_sit_icms.LostFocus
        If cmb_sit_icms.Text <> "" Then
            ' Copies the first three characters of the selected text as the situation code. For
            ' example, text starting with "040" gives "040". A shorter text is copied whole.
            txt_sit_icms.Text = Mid(cmb_sit_icms.Text, 1, 3)
        Else
            txt_sit_icms.Text = ""
        End If
    End Sub

    Private Sub cmb_descricao_origem_sit_icms_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_origem_sit_icms.LostFocus
        If cmb_descricao_origem_sit_icms.Text <> "" Then
            ' The origin, IPI, PIS and COFINS codes take only the first two characters, unlike the
            ' three-character ICMS situation code.
            txt_descricao_origem_sit_icms.Text = Mid(cmb_descricao_origem_sit_icms.Text, 1, 2)
        Else
            txt_descricao_origem_sit_icms.Text = ""
        End If
    End Sub

    Private Sub cmb_sit_ipi_LostFocus(sender As Object, e As EventArgs) Handles cmb_sit_ipi.LostFocus
        If cmb_sit_ipi.Text <> "" Then
            txt_sit_ipi.Text = Mid(cmb_sit_ipi.Text, 1, 2)
        Else
            txt_sit_ipi.Text = ""
        End If
    End Sub

    Private Sub cmb_sit_PIS_LostFocus(sender As Object, e As EventArgs) Handles cmb_sit_PIS.LostFocus
        If cmb_sit_PIS.Text <> "" Then
            txt_sit_PIS.Text = Mid(cmb_sit_PIS.Text, 1, 2)
        Else
            txt_sit_PIS.Text = ""
        End If
    End Sub

    Private Sub cmb_sit_cofins_LostFocus(sender As Object, e As EventArgs) Handles cmb_sit_cofins.LostFocus
        If cmb_sit_cofins.Text <> "" Then
            txt_sit_cofins.Text = Mid(cmb_sit_cofins.Text, 1, 2)
        Else
            txt_sit_cofins.Text = ""
        End If
    End Sub

    Private Sub txt_aliquota_ipi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_aliquota_ipi.KeyPress
        If SoNumeros(Asc(e.KeyChar)) = 0 Then e.Handled = True
    End Sub

    Private Sub txt_aliquota_ipi_LostFocus(sender As Object, e As EventArgs) Handles txt_aliquota_ipi.LostFocus
        If txt_aliquota_ipi.Text <> "" Then
            Dim Switch As Double
            Double.TryParse(txt_aliquota_ipi.Text, Switch)
            ' Uses VB Format instead of ToString, with the same two-decimal pattern as the other
            ' boxes.
            txt_aliquota_ipi.Text = Format(Switch, "#0.00")
        Else
            txt_aliquota_ipi.Text = "0,00"
        End If
    End Sub

    Private Sub txt_aliq_PIS_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_aliq_PIS.KeyPress
        If SoNumeros(Asc(e.KeyChar)) = 0 Then e.Handled = True
    End Sub

    Private Sub txt_aliq_PIS_LostFocus(sender As Object, e As EventArgs) Handles txt_aliq_PIS.LostFocus
        If txt_aliq_PIS.Text <> "" Then
            Dim Switch As Double
            Double.TryParse(txt_aliq_PIS.Text, Switch)
            txt_aliq_PIS.Text = Switch.ToString("#0.00")
        Else
            txt_aliq_PIS.Text = "0,00"
        End If
    End Sub

    Private Sub txt_aliq_cofins_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_aliq_cofins.KeyPress
        If SoNumeros(Asc(e.KeyChar)) = 0 Then e.Handled = True
    End Sub

    Private Sub txt_aliq_cofins_LostFocus(sender As Object, e As EventArgs) Handles txt_aliq_cofins.LostFocus
        If txt_aliq_cofins.Text <> "" Then
            Dim Switch As Double
            Double.TryParse(txt_aliq_cofins.Text, Switch)
            txt_aliq_cofins.Text = Switch.ToString("#0.00")
        Else
            txt_aliq_cofins.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' These designer-wired handlers have empty bodies, so these events currently trigger nothing
    ''' from this file.
    ''' </summary>
    Private Sub txt_aliq_PIS_TextChanged(sender As Object, e As EventArgs) Handles txt_aliq_PIS.TextChanged

    End Sub

    Private Sub txt_valor_base_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_base.TextChanged

    End Sub

    Private Sub txt_aliq_cofins_TextChanged(sender As Object, e As EventArgs) Handles txt_aliq_cofins.TextChanged

    End Sub

    Private Sub cmb_descricao_origem_sit_icms_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_descricao_origem_sit_icms.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same lookup pattern as the cost centre. Here MoveFirst explicitly picks the first matching
    ''' row's id when descriptions repeat.
    ''' </summary>
    Private Sub cmb_cfop_LostFocus(sender As Object, e As EventArgs) Handles cmb_cfop.LostFocus
        If cmb_cfop.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            Dim Comando As New ADODB.Command
            Comando.ActiveConnection = Conexao
            Comando.CommandText = "Select * from cfop where descricao_cfop = ?"
            Comando.Parameters.Append(Comando.CreateParameter("descricao_cfop", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_cfop.Text)), cmb_cfop.Text))
            TB.Open(Comando, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_cfop.Text = TB.Fields("id_cfop").Value
            Else
                MsgBox("Registro não encontrado", vbInformation, "Informação.")
                ' Focus goes back to the combo so the user can correct the description. The id box
                ' is left with whatever value it already had.
                cmb_cfop.Focus()
            End If
            TB.Close()

        End If
    End Sub

    Private Sub cmb_cfop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_cfop.SelectedIndexChanged

    End Sub

    Private Sub txt_codigo_TextChanged(sender As Object, e As EventArgs) Handles txt_codigo.TextChanged

    End Sub
End Class
