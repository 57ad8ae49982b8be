' Saves, updates and deletes rows of the produto table from the values typed into this form, and
' tidies the numeric boxes as the user types in them and leaves them. Gravar_BD and Alterar_BD
' each build a long positional statement and pass the box texts, with decimal commas turned into
' dots, to Executar_Comando. Executar_Comando binds every value as a text parameter and runs the
' statement on the shared Conexao. Rotina_Excluir asks for confirmation, deletes by the code field
' and then clears the form. KeyPress handlers drop keys that SoNumeros maps to zero. LostFocus
' handlers rewrite the value with two decimals, then either call Calcular_Preco_Produto or, for
' the two sale prices, derive the margin from the cost.
Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    'GRAVAR PRODUTO
    Private Sub Gravar_BD()
        ' The registration date is stamped with today's day just before the insert, so the time of
        ' day is dropped. It is shown on the form and then sent below as yyyy-MM-dd text.
        ' Alterar_BD never writes data_cadastro, so this value stays as it was first stored.
        Me.txt_data_cadastro.Value = Format(CDate(Date.Now.ToShortDateString), "dd/MM/yyyy")

        ' The 63 placeholders are bound by position, so this column list and the arguments passed
        ' to Executar_Comando must keep the same order and count. Moving or adding a column means
        ' changing both lists. id_produto is taken from the code field, not generated here.
        sql = "insert into produto(id_produto,descricao,codigo_barras,ncm,unidade_medida,produto_ativo,familia,sub_familia,valor_base, " & _
        "desconto_a,desconto_b,desconto_c,mais_ipi,mais_icms,mais_frete,mais_outros,valor_custo,perc_atacado,perc_varejo,valor_atacado, " & _
        "valor_varejo,estoque_minimo,estoque_maximo,data_cadastro,peso_bruto,peso_liquido,classificacao_ipi,aliquota_ipi,classificacao_fiscal, " & _
        "sit_icms,aliquota_icms,iva,red_icms,fornecedor,localizacao,caracteristica,comissao,codigo_produto_fornecedor,id_ccusto,descricao_ccusto,caminho_imagem,estoque_a,estoque_b,comissao_marceneiro, " & _
        "medida_01,medida_02,id_produto_ref,descricao_produto_ref,quantidade_ref,garantia,produto_planejado,origem_sit_icms,origem_sit_icms_descricao, " & _
        "sit_ipi,sit_ipi_descricao,sit_pis,sit_pis_descricao,aliquota_pis,sit_cofins,sit_cofins_descricao,aliquota_cofins,id_cfop,descricao_cfop) values (" & _
        "?,?,?,?,?,?,?,?,?,?," & _
        "?,?,?,?,?,?,?,?,?,?," & _
        "?,?,?,?,?,?,?,?,?,?," & _
        "?,?,?,?,?,?,?,?,?,?," & _
        "?,?,?,?,?,?,?,?,?,?," & _
        "?,?,?,?,?,?,?,?,?,?,?,?,?)"
        ' Only the statement text with its question marks goes to the debug output; the bound
        ' values are never printed.
        Debug.Print(sql)
        ' Decimal fields are typed with a comma but sent as text, so each comma becomes a dot
        ' before the database reads it. For example, "12,50" is sent as "12.50". Only the code at the
        ' start of the ICMS situation combo is stored: "00 - Trib. Integralmente" is stored as "00".
        Executar_Comando(sql, _
        Me.txt_codigo.Text, _
        Me.txt_descricao.Text, _
        Me.txt_codigo_barras.Text, _
        Me.txt_ncm.Text, _
        Me.txt_unidade_medida.Text, _
        Me.cmb_produto_ativo.Text, _
        Me.txt_familia.Text, _
        Me.txt_sub_familia.Text, _
        Replace(Me.txt_valor_base.Text, ",", "."), _
        Replace(Me.txt_desconto_a.Text, ",", "."), _
        Replace(Me.txt_desconto_b.Text, ",", "."), _
        Replace(Me.txt_desconto_c.Text, ",", "."), _
        Replace(Me.txt_mais_ipi.Text, ",", "."), _
        Replace(Me.txt_mais_icms.Text, ",", "."), _
        Replace(Me.txt_mais_frete.Text, ",", "."), _
        Replace(Me.txt_mais_outros.Text, ",", "."), _
        Replace(Me.txt_valor_custos.Text, ",", "."), _
        Replace(Me.txt_perc_atacado.Text, ",", "."), _
        Replace(Me.txt_perc_varejo.Text, ",", "."), _
        Replace(Me.txt_valor_atacado.Text, ",", "."), _
        Replace(Me.txt_valor_varejo.Text, ",", "."), _
        Replace(Me.txt_estoque_minimo.Text, ",", "."), _
        Replace(Me.txt_estoque_maximo.Text, ",", "."), _
        Format(Me.txt_data_cadastro.Value, "yyyy-MM-dd"), _
        Replace(Me.txt_peso_bruto.Text, ",", "."), _
        Replace(Me.txt_peso_liquido.Text, ",", "."), _
        Me.txt_classificacao_ipi.Text, _
        Replace(Me.txt_aliquota_ipi.Text, ",", "."), _
        Me.txt_classificacao_fiscal.Text, _
        Trim(Mid(Me.cmb_sit_icms.Text, 1, 3)), _
        Replace(Me.txt_aliquota_icms.Text, ",", "."), _
        Replace(Me.txt_iva.Text, ",", "."), _
        Replace(Me.txt_red_icms.Text, ",", "."), _
        Me.txt_fornecedor.Text, _
        Me.txt_localizacao.Text, _
        Me.txt_caracteristica.Text, _
        Replace(Me.txt_comissao.Text, ",", "."), _
        Me.txt_codigo_produto_fornecedor.Text, _
        Me.txt_ccusto.Text, _
        Me.cmb_ccusto.Text, _
        Me.txt_caminho_imagem.Text, _
        Replace(Me.txt_estoque_a.Text, ",", "."), _
        Replace(Me.txt_estoque_b.Text, ",", "."), _
        Replace(Me.txt_comissao_marceneiro.Text, ",", "."), _
        Replace(Me.txt_medida_01.Text, ",", "."), _
        Replace(Me.txt_medida_02.Text, ",", "."), _
        Me.txt_produto_ref.Text, _
        Me.cmb_produto_ref.Text, _
        Replace(Me.txt_quantidade_ref.Text, ",", "."), _
        Me.txt_garantia.Text, _
        Me.cmb_produto_planejado.Text, _
        Me.txt_descricao_origem_sit_icms.Text, Me.cmb_descricao_origem_sit_icms.Text, _
        Me.txt_sit_ipi.Text, Me.cmb_sit_ipi.Text, _
        Me.txt_sit_PIS.Text, Me.cmb_sit_PIS.Text, Replace(Me.txt_aliq_PIS.Text, ",", "."), _
        Me.txt_sit_cofins.Text, Me.cmb_sit_cofins.Text, Replace(Me.txt_aliq_cofins.Text, ",", "."), _
        Me.txt_cfop.Text, Me.cmb_cfop.Text)

    End Sub

    ''' <summary>
    ''' Binding works by position as in Gravar_BD, but this statement has its own column order:
    ''' comissao_marceneiro follows comissao, and caminho_imagem comes near the end. The 62nd value,
    ''' the code field, fills the where clause and must stay last.
    ''' </summary>
    Private Sub Alterar_BD()
        ' 61 columns are set here. id_produto is not among them, so this statement cannot change a
        ' record's code, and data_cadastro also keeps its stored value.
        sql = "update produto set descricao = ?, " & _
        "codigo_barras = ?, " & _
        "ncm = ?, " & _
        "unidade_medida = ?, " & _
        "produto_ativo = ?, " & _
        "familia = ?, " & _
        "sub_familia = ?, " & _
        "valor_base = ?, " & _
        "desconto_a = ?, " & _
        "desconto_b = ?, " & _
        "desconto_c = ?, " & _
        "mais_ipi = ?, " & _
        "mais_icms = ?, " & _
        "mais_frete = ?, " & _
        "mais_outros = ?, " & _
        "valor_custo = ?, " & _
        "perc_atacado = ?, " & _
        "perc_varejo = ?, " & _
        "valor_atacado = ?, " & _
        "valor_varejo = ?, " & _
        "estoque_minimo = ?, " & _
        "estoque_maximo = ?, " & _
        "peso_bruto = ?, " & _
        "peso_liquido = ?, " & _
        "classificacao_ipi = ?, " & _
        "aliquota_ipi = ?, " & _
        "classificacao_fiscal = ?, " & _
        "sit_icms = ?, " & _
        "aliquota_icms = ?, " & _
        "iva = ?, " & _
        "red_icms = ?, " & _
        "fornecedor = ?, " & _
        "localizacao = ?, " & _
        "caracteristica = ?, " & _
        "comissao = ?, " & _
        "comissao_marceneiro = ?, " & _
        "codigo_produto_fornecedor = ?, " & _
        "id_ccusto = ?, " & _
        "descricao_ccusto = ?, " & _
        "estoque_a = ?, " & _
        "estoque_b = ?, " & _
        "medida_01 = ?, " & _
        "medida_02 = ?, " & _
        "id_produto_ref = ?, " & _
        "descricao_produto_ref = ?, " & _
        "quantidade_ref = ?, " & _
        "caminho_imagem = ?, " & _
        "garantia = ?, " & _
        "produto_planejado = ?, origem_sit_icms = ?, origem_sit_icms_descricao = ?, " & _
        "sit_ipi = ?, sit_ipi_descricao = ?, " & _
        "sit_pis = ?, sit_pis_descricao = ?, aliquota_pis = ?, " & _
        "sit_cofins = ?, sit_cofins_descricao = ?, aliquota_cofins = ?, " & _
        "id_cfop = ?, descricao_cfop = ? " & _
        " where id_produto = ?"

        ' As in Gravar_BD, only the placeholder text is printed.
        Debug.Print(sql)
        ' The ICMS combo is cut to its first three characters and trimmed, as in the insert. If no
        ' row has the code in txt_codigo, nothing is changed and no error follows, because
        ' Executar_Comando does not read the affected count.
        Executar_Comando(sql, _
        Me.txt_descricao.Text, _
        Me.txt_codigo_barras.Text, _
        Me.txt_ncm.Text, _
        Me.txt_unidade_medida.Text, _
        Me.cmb_produto_ativo.Text, _
        Me.txt_familia.Text, _
        Me.txt_sub_familia.Text, _
        Replace(Me.txt_valor_base.Text, ",", "."), _
        Replace(Me.txt_desconto_a.Text, ",", "."), _
        Replace(Me.txt_desconto_b.Text, ",", "."), _
        Replace(Me.txt_desconto_c.Text, ",", "."), _
        Replace(Me.txt_mais_ipi.Text, ",", "."), _
        Replace(Me.txt_mais_icms.Text, ",", "."), _
        Replace(Me.txt_mais_frete.Text, ",", "."), _
        Replace(Me.txt_mais_outros.Text, ",", "."), _
        Replace(Me.txt_valor_custos.Text, ",", "."), _
        Replace(Me.txt_perc_atacado.Text, ",", "."), _
        Replace(Me.txt_perc_varejo.Text, ",", "."), _
        Replace(Me.txt_valor_atacado.Text, ",", "."), _
        Replace(Me.txt_valor_varejo.Text, ",", "."), _
        Replace(Me.txt_estoque_minimo.Text, ",", "."), _
        Replace(Me.txt_estoque_maximo.Text, ",", "."), _
        Replace(Me.txt_peso_bruto.Text, ",", "."), _
        Replace(Me.txt_peso_liquido.Text, ",", "."), _
        Me.txt_classificacao_ipi.Text, _
        Replace(Me.txt_aliquota_ipi.Text, ",", "."), _
        Replace(Me.txt_classificacao_fiscal.Text, ",", "."), _
        Trim(Mid(Me.cmb_sit_icms.Text, 1, 3)), _
        Replace(Me.txt_aliquota_icms.Text, ",", "."), _
        Replace(Me.txt_iva.Text, ",", "."), _
        Replace(Me.txt_red_icms.Text, ",", "."), _
        Me.txt_fornecedor.Text, _
        Me.txt_localizacao.Text, _
        Me.txt_caracteristica.Text, _
        Replace(Me.txt_comissao.Text, ",", "."), _
        Replace(Me.txt_comissao_marceneiro.Text, ",", "."), _
        Me.txt_codigo_produto_fornecedor.Text, _
        Me.txt_ccusto.Text, _
        Me.cmb_ccusto.Text, _
        Replace(Me.txt_estoque_a.Text, ",", "."), _
        Replace(Me.txt_estoque_b.Text, ",", "."), _
        Replace(Me.txt_medida_01.Text, ",", "."), _
        Replace(Me.txt_medida_02.Text, ",", "."), _
        Me.txt_produto_ref.Text, _
        Me.cmb_produto_ref.Text, _
        Replace(Me.txt_quantidade_ref.Text, ",", "."), _
        Me.txt_caminho_imagem.Text, _
        Me.txt_garantia.Text, _
        Me.cmb_produto_planejado.Text, _
        Me.txt_descricao_origem_sit_icms.Text, Me.cmb_descricao_origem_sit_icms.Text, _
        Me.txt_sit_ipi.Text, Me.cmb_sit_ipi.Text, _
        Me.txt_sit_PIS.Text, Me.cmb_sit_PIS.Text, Replace(Me.txt_aliq_PIS.Text, ",", "."), _
        Me.txt_sit_cofins.Text, Me.cmb_sit_cofins.Text, Replace(Me.txt_aliq_cofins.Text, ",", "."), _
        Me.txt_cfop.Text, Me.cmb_cfop.Text, _
        Me.txt_codigo.Text)
    End Sub

    ''' <summary>
    ''' Binds each value, in the order given, to the next question mark in comando, so the caller's
    ''' argument count and order must match the placeholders exactly. Every value goes as an unnamed
    ''' wide-character text input parameter. The text must therefore be in a form the database can
    ''' read for that column, such as a dot decimal or a yyyy-MM-dd date. A new Command is built on
    ''' each call, and nothing is returned.
    ''' </summary>
    Private Sub Executar_Comando(ByVal comando As String, ByVal ParamArray valores() As String)
        Dim cmd As New ADODB.Command
        ' Every statement runs on the shared Conexao; this method neither opens nor closes it.
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        ' No value is skipped or merged, so empty strings and repeated values each fill their own
        ' placeholder.
        For Each valor As String In valores
            ' The size is the text length but never less than 1. For example, "12.50" gets size 5,
            ' and an empty box gets size 1. Len gives 0 for Nothing, so Nothing also gets size 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        ' Runs the statement once and reads neither a result nor the affected-row count. An update
        ' or delete that matches no row passes silently, and any database error is not caught
        ' here, so it reaches the caller.
        cmd.Execute()
    End Sub

    'EXCLUSAO
    Private Sub Rotina_Excluir()

        ' Deleting needs a code in the box. An empty code box only shows the error below and
        ' returns focus to the code field.
        If Me.txt_codigo.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão.")

            ' On No, nothing is deleted and the form keeps its values and its focus.
            If vPergunta = vbYes Then
                ' The delete is filtered on the code field alone, so it removes every row with
                ' that id_produto.
                Executar_Comando("delete from produto where id_produto = ?", Me.txt_codigo.Text)

                ' The form is cleared only after the delete has run. If Executar_Comando raises an
                ' error, these two lines are skipped and the values stay on screen.
                limpar_form()
                Me.txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", vbCritical, "Erro.")
            Me.txt_codigo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each KeyPress handler passes the typed character's code to SoNumeros and discards the key
    ''' when the result is 0. Setting Handled keeps that character out of the box.
    ''' </summary>
    Private Sub txt_ncm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ncm.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box with fewer than 8 characters only shows a warning: the text is kept and
    ''' focus still moves on. An empty box warns too, and longer values are not checked here.
    ''' </summary>
    Private Sub txt_ncm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ncm.LostFocus
        If Len(Me.txt_ncm.Text) < 8 Then
            MsgBox("NCM errado. O NCM tem que ter 8 caracteres. Verifique.", MsgBoxStyle.Information, "Informação")
        End If
    End Sub

    ''' <summary>
    ''' The same key filter as the NCM box, for the base value.
    ''' </summary>
    Private Sub txt_valor_base_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_base.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Calcular_Preco_Produto runs on every exit from this box, even when the value did not change.
    ''' </summary>
    Private Sub txt_valor_base_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_base.LostFocus

        If Me.txt_valor_base.Text <> "" Then
            ' The conversion and the "#0.00" format both use the current culture, and the "0,00"
            ' default assumes that culture uses a comma as decimal separator. For example, "12,5"
            ' becomes "12,50". Text that is not a number gives zero.
            Dim vValor6 As Double
            Double.TryParse(Me.txt_valor_base.Text, vValor6)
            Me.txt_valor_base.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_valor_base.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub
    Private Sub txt_desconto_a_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_a.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Discount A follows the base value pattern: two decimals on exit, "0,00" when empty, then a
    ''' price recalculation.
    ''' </summary>
    Private Sub txt_desconto_a_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_a.LostFocus
        If Me.txt_desconto_a.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_desconto_a.Text, vValor6)
            Me.txt_desconto_a.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_desconto_a.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub
    Private Sub txt_desconto_b_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_b.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Discount B uses the same tidy-then-recalculate steps as discount A.
    ''' </summary>
    Private Sub txt_desconto_b_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_b.LostFocus
        If Me.txt_desconto_b.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_desconto_b.Text, vValor6)
            Me.txt_desconto_b.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_desconto_b.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub

    Private Sub txt_desconto_c_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_c.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Discount C uses the same steps; all three discount boxes trigger Calcular_Preco_Produto on
    ''' exit.
    ''' </summary>
    Private Sub txt_desconto_c_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_c.LostFocus
        If Me.txt_desconto_c.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_desconto_c.Text, vValor6)
            Me.txt_desconto_c.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_desconto_c.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub
    Private Sub txt_mais_ipi_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_mais_ipi.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The four "mais" boxes (IPI, ICMS, freight and others) each format to two decimals and
    ''' recalculate on exit, like the discounts.
    ''' </summary>
    Private Sub txt_mais_ipi_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_mais_ipi.LostFocus
        If Me.txt_mais_ipi.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_mais_ipi.Text, vValor6)
            Me.txt_mais_ipi.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_mais_ipi.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub

    Private Sub txt_mais_icms_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_mais_icms.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_mais_icms_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_mais_icms.LostFocus
        If Me.txt_mais_icms.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_mais_icms.Text, vValor6)
            Me.txt_mais_icms.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_mais_icms.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub

    Private Sub txt_mais_frete_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_mais_frete.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_mais_frete_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_mais_frete.LostFocus
        If Me.txt_mais_frete.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_mais_frete.Text, vValor6)
            Me.txt_mais_frete.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_mais_frete.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub
    Private Sub txt_mais_outros_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_mais_outros.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_mais_outros_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_mais_outros.LostFocus
        If Me.txt_mais_outros.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_mais_outros.Text, vValor6)
            Me.txt_mais_outros.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_mais_outros.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub
    Private Sub txt_valor_custos_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_custos.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A change of cost recalculates through Calcular_Preco_Produto. The two sale-price handlers
    ''' below also divide by this box's text, so its value feeds both paths.
    ''' </summary>
    Private Sub txt_valor_custos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_custos.LostFocus
        If Me.txt_valor_custos.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_valor_custos.Text, vValor6)
            Me.txt_valor_custos.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_valor_custos.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub
    Private Sub txt_perc_atacado_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_perc_atacado.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The margin boxes call Calcular_Preco_Produto on exit. The price boxes below go the other way
    ''' and compute the margin themselves.
    ''' </summary>
    Private Sub txt_perc_atacado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_perc_atacado.LostFocus
        If Me.txt_perc_atacado.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_perc_atacado.Text, vValor6)
            Me.txt_perc_atacado.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_perc_atacado.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub
    Private Sub txt_perc_varejo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_perc_varejo.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_perc_varejo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_perc_varejo.LostFocus
        If Me.txt_perc_varejo.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_perc_varejo.Text, vValor6)
            Me.txt_perc_varejo.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_perc_varejo.Text = "0,00"
        End If

        Calcular_Preco_Produto()
    End Sub
    Private Sub txt_valor_atacado_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_atacado.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub


    Private Sub txt_valor_atacado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_atacado.LostFocus
        If Me.txt_valor_atacado.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_valor_atacado.Text, vValor6)
            Me.txt_valor_atacado.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_valor_atacado.Text = "0,00"
        End If

        ' Here the margin is derived from the price rather than the price from the margin, so
        ' Calcular_Preco_Produto is not called. Example: a cost of 80,00 and a wholesale price of
        ' 100,00 give 100 / 80 * 100 - 100 = 25,00. A cost of zero gives no margin, so the box
        ' keeps its value.
        If Me.txt_valor_custos.Text <> 0 Then
            ' The division works on the box texts, which VB converts to numbers using the current
            ' culture, so the comma-formatted values set above read as decimals. A price below
            ' cost gives a negative margin: a cost of 80,00 and a price of 60,00 give 60 / 80 *
            ' 100 - 100 = -25,00.
            Me.txt_perc_atacado.Text = Format((Me.txt_valor_atacado.Text / Me.txt_valor_custos.Text) * 100 - 100, "##0.00")
        End If
    End Sub
    Private Sub txt_valor_varejo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_varejo.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_varejo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_varejo.LostFocus
        If Me.txt_valor_varejo.Text <> "" Then
            Dim vValor6 As Double
            Double.TryParse(Me.txt_valor_varejo.Text, vValor6)
            Me.txt_valor_varejo.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_valor_varejo.Text = "0,00"
        End If

        ' The retail margin mirrors the wholesale one. A cost of 80,00 and a retail price of
        ' 120,00 give 120 / 80 * 100 - 100 = 50,00, and a zero cost leaves perc_varejo untouched.
        If Me.txt_valor_custos.Text <> 0 Then
            Me.txt_perc_varejo.Text = Format((Me.txt_valor_varejo.Text / Me.txt_valor_custos.Text) * 100 - 100, "##0.00")
        End If
    End Sub
    ''' <summary>
    ''' The two stock boxes only filter keys and have no exit formatting here. Their text is saved
    ''' as typed, apart from the comma-to-dot change at save time.
    ''' </summary>
    Private Sub txt_estoque_a_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_estoque_a.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The same key filter for the second stock box.
    ''' </summary>
    Private Sub txt_estoque_b_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_estoque_b.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

End Class
