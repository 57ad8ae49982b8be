Imports System.Data.OleDb

Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    'GRAVAR PRODUTO
    Private Sub Gravar_BD()
        ' Every insert stamps today's date as the registration date. Alterar_BD never writes
        ' data_cadastro, so an update keeps the date set here. The form shows it as dd/MM/yyyy,
        ' but it is sent to the database as yyyy-MM-dd.
        Me.txt_data_cadastro.Value = Format(CDate(Date.Now.ToShortDateString), "dd/MM/yyyy")

        ' The 50 placeholders are bound by position, so this column list and the arguments passed
        ' to Executar_Comando must keep the same order and count. Moving or adding a column means
        ' changing both lists. id_produto is taken from the code field, not generated here.
        sql = "insert into produto(id_produto,descricao,codigo_barras,ncm,unidade_medida,produto_ativo,familia,sub_familia,valor_base, " & _
        "desconto_a,desconto_b,desconto_c,mais_ipi,mais_icms,mais_frete,mais_outros,valor_custo,perc_atacado,perc_varejo,valor_atacado, " & _
        "valor_varejo,estoque_minimo,estoque_maximo,data_cadastro,peso_bruto,peso_liquido,classificacao_ipi,aliquota_ipi,classificacao_fiscal, " & _
        "sit_icms,aliquota_icms,iva,red_icms,fornecedor,localizacao,caracteristica,comissao,codigo_produto_fornecedor,id_ccusto,descricao_ccusto,caminho_imagem,estoque_a,estoque_b,comissao_marceneiro, " & _
        "medida_01,medida_02,id_produto_ref,descricao_produto_ref,quantidade_ref,garantia) values (" & _
        "?,?,?,?,?,?,?,?,?,?," & _
        "?,?,?,?,?,?,?,?,?,?," & _
        "?,?,?,?,?,?,?,?,?,?," & _
        "?,?,?,?,?,?,?,?,?,?," & _
        "?,?,?,?,?,?,?,?,?,?)"
        ' Only the statement with its placeholders is printed, never the bound values.
        Debug.Print(sql)
        ' Decimal fields are typed with a comma but sent as text, so each comma becomes a dot
        ' before the database reads it. For example, "12,50" is sent as "12.50". Only the first
        ' three characters of the ICMS situation combo are stored.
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
        Mid(Me.cmb_sit_icms.Text, 1, 3), _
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
        Me.txt_garantia.Text)

    End Sub

    ''' <summary>
    ''' Binding works by position as in Gravar_BD, but this statement has its own column order:
    ''' comissao_marceneiro follows comissao, and caminho_imagem comes near the end. The 49th value,
    ''' the code field, fills the where clause and must stay last.
    ''' </summary>
    Private Sub Alterar_BD()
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
        "garantia = ? " & _
        " where id_produto = ?"

        Debug.Print(sql)
        ' These arguments follow the set list above, not the insert list. Copying them from
        ' Gravar_BD would shift values into the wrong columns.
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
        Mid(Me.cmb_sit_icms.Text, 1, 3), _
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
        Me.txt_caminho_imagem.Text.ToString, _
        Me.txt_garantia.Text, _
        Me.txt_codigo.Text)
    End Sub

    ''' <summary>
    ''' Runs one parameterised statement on the shared Conexao, which must already be open. The
    ''' parameters have no names, so each value fills the next "?" in order, and the number of
    ''' values must match the placeholders in comando.
    ''' </summary>
    Private Sub Executar_Comando(ByVal comando As String, ByVal ParamArray valores() As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        For Each valor As String In valores
            ' Every value is sent as Unicode text and converted by the database to the column
            ' type. An empty string still gets size 1, because ADO rejects a zero size on a
            ' variable-length parameter. An empty field is therefore sent as an empty string, not
            ' as NULL.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        cmd.Execute()
    End Sub

    'EXCLUSAO
    Private Sub Rotina_Excluir()

        ' Nothing is deleted unless the code field is filled and the user answers Yes. The code is
        ' bound as a parameter through Executar_Comando, like the insert and update values.
        If Me.txt_codigo.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão.")

            If vPergunta = vbYes Then
                Executar_Comando("delete from produto where id_produto = ?", Me.txt_codigo.Text)

                ' After the delete, focus returns to the code field so the next product can be
                ' chosen.
                limpar_form()
                Me.txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", vbCritical, "Erro.")
            Me.txt_codigo.Focus()
        End If
    End Sub

    Private Sub txt_ncm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ncm.KeyPress
        ' A zero from SoNumeros swallows the key. Any other result lets the typed character
        ' through unchanged, since the returned code is never written back to e.KeyChar. Every
        ' numeric field below uses the same pattern.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_ncm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ncm.LostFocus
        ' This only warns. It neither clears the field nor keeps focus, and it also fires when the
        ' field is left empty.
        If Len(Me.txt_ncm.Text) < 8 Then
            MsgBox("NCM errado. O NCM tem que ter 8 caracteres. Verifique.", MsgBoxStyle.Information, "Informação")
        End If
    End Sub

    Private Sub txt_valor_base_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_base.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_base_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_base.LostFocus

        If Me.txt_valor_base.Text <> "" Then
            ' The conversion and the "#0.00" format both use the current culture, and the "0,00"
            ' default assumes that culture uses a comma as decimal separator. For example, "12,5"
            ' becomes "12,50". Text that is not a number makes the conversion throw.
            Dim vValor6 As Double = Me.txt_valor_base.Text
            Me.txt_valor_base.Text = vValor6.ToString("#0.00")
        Else
            ' An empty field becomes zero, so the price calculation below always has a number to
            ' read.
            Me.txt_valor_base.Text = "0,00"
        End If

        ' Each price, discount and cost input triggers a price recalculation as soon as the user
        ' leaves it.
        Calcular_Preco_Produto()
    End Sub

    Private Sub txt_desconto_a_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_a.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_desconto_a_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_a.LostFocus
        If Me.txt_desconto_a.Text <> "" Then
            Dim vValor6 As Double = Me.txt_desconto_a.Text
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

    Private Sub txt_desconto_b_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_b.LostFocus
        If Me.txt_desconto_b.Text <> "" Then
            Dim vValor6 As Double = Me.txt_desconto_b.Text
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

    Private Sub txt_desconto_c_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_c.LostFocus
        If Me.txt_desconto_c.Text <> "" Then
            Dim vValor6 As Double = Me.txt_desconto_c.Text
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

    Private Sub txt_mais_ipi_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_mais_ipi.LostFocus
        If Me.txt_mais_ipi.Text <> "" Then
            Dim vValor6 As Double = Me.txt_mais_ipi.Text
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
            Dim vValor6 As Double = Me.txt_mais_icms.Text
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
            Dim vValor6 As Double = Me.txt_mais_frete.Text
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
            Dim vValor6 As Double = Me.txt_mais_outros.Text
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

    Private Sub txt_valor_custos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_custos.LostFocus
        If Me.txt_valor_custos.Text <> "" Then
            Dim vValor6 As Double = Me.txt_valor_custos.Text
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

    Private Sub txt_perc_atacado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_perc_atacado.LostFocus
        If Me.txt_perc_atacado.Text <> "" Then
            Dim vValor6 As Double = Me.txt_perc_atacado.Text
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
            Dim vValor6 As Double = Me.txt_perc_varejo.Text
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
            Dim vValor6 As Double = Me.txt_valor_atacado.Text
            Me.txt_valor_atacado.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_valor_atacado.Text = "0,00"
        End If

        ' Here the margin is derived from the price rather than the price from the margin, so
        ' Calcular_Preco_Produto is not called. Example: a cost of 80,00 and a wholesale price of
        ' 100,00 give 100 / 80 * 100 - 100 = 25,00. A cost of zero gives infinity or NaN from the
        ' Double division instead of an error.
        Me.txt_perc_atacado.Text = Format((Me.txt_valor_atacado.Text / Me.txt_valor_custos.Text) * 100 - 100, "##0.00")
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
            Dim vValor6 As Double = Me.txt_valor_varejo.Text
            Me.txt_valor_varejo.Text = vValor6.ToString("#0.00")
        Else
            Me.txt_valor_varejo.Text = "0,00"
        End If

        ' The retail margin follows the same rule: a cost of 80,00 and a retail price of 120,00
        ' give 120 / 80 * 100 - 100 = 50,00.
        Me.txt_perc_varejo.Text = Format((Me.txt_valor_varejo.Text / Me.txt_valor_custos.Text) * 100 - 100, "##0.00").ToString
    End Sub

    ''' <summary>
    ''' The stock fields only filter keys; they are not reformatted when the user leaves them.
    ''' </summary>
    Private Sub txt_estoque_a_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_estoque_a.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_estoque_b_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_estoque_b.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_estoque_minimo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_estoque_minimo.KeyPress
        ' A zero from SoNumeros marks the key as rejected, and setting Handled keeps that
        ' character out of the box. Every numeric field below uses the same check.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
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

    Private Sub txt_peso_bruto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_peso_bruto.LostFocus
        If txt_peso_bruto.Text <> "" Then
            ' CDbl parses with the current culture, so the decimal separator it accepts follows
            ' the regional settings.
            Dim NR As Double = CDbl(txt_peso_bruto.Text)
            ' "#0.00" keeps at least one integer digit and exactly two decimals, e.g. .5 becomes
            ' 0.50 and 7 becomes 7.00.
            txt_peso_bruto.Text = NR.ToString("#0.00")
        Else
            ' An empty box is set to zero so the field is never left blank after the user leaves
            ' it.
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

    Private Sub txt_peso_liquido_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_peso_liquido.LostFocus
        If txt_peso_liquido.Text <> "" Then
            Dim NR As Double = CDbl(txt_peso_liquido.Text)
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

    Private Sub txt_aliquota_icms_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_aliquota_icms.LostFocus
        If txt_aliquota_icms.Text <> "" Then
            Dim NR As Double = CDbl(txt_aliquota_icms.Text)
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
            Dim NR As Double = CDbl(txt_iva.Text)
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
            Dim NR As Double = CDbl(txt_red_icms.Text)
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

    Private Sub txt_comissao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao.LostFocus
        If txt_comissao.Text <> "" Then
            Dim NR As Double = CDbl(txt_comissao.Text)
            txt_comissao.Text = NR.ToString("#0.00")
        Else
            txt_comissao.Text = "0,00"
        End If
    End Sub

    '-----------------------------------------------
    Private Sub cmb_unidade_medida_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_unidade_medida.LostFocus
        ' Nothing is looked up while the combo is empty, so clearing it leaves the earlier code in
        ' place.
        If Not cmb_unidade_medida.Text = "" Then
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount below hold the real row count. A server-side
            ' cursor can report -1, and the match test would then fail even when the row exists.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conexao
            Cmd.CommandText = "Select * from um where descricao_um = ?"
            ' The parameter size is the length of the typed text, so the lookup compares against
            ' the whole description. The ? placeholder is filled from this parameter, keeping the
            ' typed text out of the SQL string.
            Cmd.Parameters.Append(Cmd.CreateParameter("descricao_um", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_unidade_medida.Text), cmb_unidade_medida.Text))
            TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' If the description appears on more than one row, only the first row read is used.
            If TB.RecordCount > 0 Then
                txt_unidade_medida.Text = TB.Fields("id_um").Value
            Else
                ' When nothing matches, the code box keeps whatever it held before.
                MsgBox("Registro não encontrato.", MsgBoxStyle.Critical, "Erro de pesquisa")
            End If
            ' TB is reused by every lookup on this form, so each one closes it before the next
            ' lookup opens it again.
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
            ' A match overwrites the three discounts and the four surcharges with the family's
            ' defaults, replacing anything already typed in those boxes.
            If TB.RecordCount > 0 Then
                ' From here on, any line that raises an error is skipped and the next one runs.
                ' One unreadable column leaves its box unchanged while the other defaults still
                ' fill. This also covers TB.Close further down.
                On Error Resume Next
                txt_familia.Text = TB.Fields("id_familia").Value
                ' Each default is shown with two decimals in the current culture's separator, e.g.
                ' 12.5 becomes 12.50 and 3.456 becomes 3.46.
                txt_desconto_a.Text = Format(TB.Fields("desc_a").Value, "##0.00").ToString
                txt_desconto_b.Text = Format(TB.Fields("desc_b").Value, "##0.00").ToString
                txt_desconto_c.Text = Format(TB.Fields("desc_c").Value, "##0.00").ToString
                txt_mais_ipi.Text = Format(TB.Fields("ipi").Value, "##0.00").ToString
                txt_mais_icms.Text = Format(TB.Fields("icms").Value, "##0.00").ToString
                txt_mais_frete.Text = Format(TB.Fields("frete").Value, "##0.00").ToString
                txt_mais_outros.Text = Format(TB.Fields("outros").Value, "##0.00").ToString

            Else
                MsgBox("Registro não encontrato.", MsgBoxStyle.Critical, "Erro de pesquisa")
            End If
            TB.Close()
        End If
    End Sub

    '----------------------------------
    Private Sub cmb_sub_familia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_sub_familia.LostFocus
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
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Binds the value to the single ? in sql as a varchar of up to 255 characters, so sql must
    ''' hold exactly one placeholder. Callers set CursorLocation to adUseClient first, since they
    ''' rely on RecordCount.
    ''' </summary>
    Private Sub Abrir_Consulta(ByVal RS As ADODB.Recordset, ByVal sql As String, ByVal valor As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, valor))
        RS.Open(cmd, System.Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' The single "?" in the SQL is bound by position to this one parameter, so the text typed by
    ''' the user is never joined into the statement.
    ''' </summary>
    Private Function Criar_Comando(ByVal sql As String, ByVal valor As String) As ADODB.Command

        'Monta o comando com o valor como parametro
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = sql
        ' A variable-length parameter needs a size of at least 1, so an empty value still gets
        ' size 1.
        comando.Parameters.Append(comando.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, _
                ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Return comando

    End Function

    Private Sub cmb_familia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_familia.SelectedIndexChanged

    End Sub

    Private Sub txt_perc_varejo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_perc_varejo.TextChanged

    End Sub

    Private Sub frm_cad_produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then

            ' The search form opens as a child window of frm_menu.
            frm_pesq_produto.MdiParent = frm_menu

            frm_pesq_produto.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_produto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Enter acts like Tab to move between fields. Marking the key handled stops the Enter from
        ' reaching the control.
        If e.KeyChar = Convert.ToChar(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_cad_produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clearing runs first, which also sets the registration date to now and selects the first
        ' tab.
        limpar_form()
        Carregar_Familia()
        Carregar_SubFamilia()
        Carregar_Centro_Custo()
        Carregar_UM()
        Carregar_ST()
        Carregar_Fornecedor()
        Carregar_Produto_Ref()
        txt_codigo.Focus()

    End Sub

    Private Sub Carregar_Produto_Ref()

        TB = New ADODB.Recordset
        ' A client-side cursor gives a real RecordCount, which the check below depends on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Only the description text goes into the list. Items are never cleared, so each
                ' loader is meant to run once per form instance.
                cmb_produto_ref.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()


    End Sub

    Private Sub Carregar_Familia()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("select * from familia order by descricao_familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_familia.Items.Add(TB.Fields("descricao_familia").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    Private Sub Carregar_Centro_Custo()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from centro_custo order by descricao_ccusto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_ccusto.Items.Add(TB.Fields("descricao_ccusto").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()


    End Sub

    Private Sub Carregar_SubFamilia()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("select * from subfamilia order by descricao_subfamilia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_sub_familia.Items.Add(TB.Fields("descricao_subfamilia").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    Private Sub Carregar_UM()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("select * from um order by descricao_um", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_unidade_medida.Items.Add(TB.Fields("descricao_um").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    Private Sub Carregar_ST()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' With no empresa row, the ICMS list stays empty and no message is shown.
        If TB.RecordCount > 0 Then

            Try
                ' Only the first empresa row is read, and crt must match this exact text to get
                ' the Simples Nacional code list. Any other value gets the regular list. A crt
                ' that cannot be compared, such as a null field, lands in the Catch block.
                If TB.Fields("crt").Value = "1 - Simples Nacional" Then

                    ' Items are added without clearing the list first, so calling this a second
                    ' time would duplicate every entry.
                    With cmb_sit_icms.Items

                        .Add("101 - Tributada com permissão de crédito.")
                        .Add("102 - Tributada sem permissão de crédito.")
                        .Add("103 - Isenção do ICMS para faixa de receita bruta.")
                        .Add("201 - Tributada com permissão de crédito e com cobrança do ICMS por ST.")
                        .Add("202 - Tributada sem permissão de crédito e com cobrança do ICMS por ST.")
                        .Add("203 - Isenção do ICMS, para faixa de receita bruta e com cobrança do ICMS por ST.")
                        .Add("300 - Imune.")
                        .Add("400 - Não tributada")
                        .Add("500 - ICMS cobrado anteriormente por ST ou por antecipação.")
                        .Add("900 - Outros.")
                    End With

                Else

                    With cmb_sit_icms.Items

                        .Add("00 - Trib. Integralmente")
                        .Add("10 - Trib. e com Cobrança do ICMS por Subst. Trib.")
                        .Add("20 - Com redução de base de cálculo")
                        .Add("30 - Isento ou não trib. e com Cobrança do ICMS por Subst. Trib.")
                        .Add("40 - Isenta")
                        .Add("41 - Não tributada")
                        .Add("50 - Com suspenção")
                        .Add("51 - Diferido")
                        .Add("60 - ICMS cobrada anter. por Subst. Trib.")
                        .Add("70 - Com redução de base de cálculo e cobrança ICMS por Subst. Trib.")
                        .Add("90 - Outros")


                    End With

                End If

            Catch ex As Exception
                MessageBox.Show("Escolha no cadastro de empresa se a empresa é optante pelo simples ou não.")
            End Try

        End If


    End Sub

    Private Sub Carregar_Fornecedor()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    Private Sub limpar_form()
        txt_codigo.Text = ""
        txt_descricao.Text = ""
        txt_codigo_barras.Text = ""
        txt_ncm.Text = ""
        txt_unidade_medida.Text = ""
        cmb_produto_ativo.Text = ""
        cmb_unidade_medida.Text = ""
        cmb_familia.Text = ""
        cmb_sub_familia.Text = ""
        cmb_fornecedor.Text = ""
        cmb_sit_icms.Text = ""
        txt_familia.Text = ""
        txt_sub_familia.Text = ""

        ' Numeric defaults use a decimal comma because Rotina_Salvar parses them with CDbl, which
        ' expects a comma-decimal culture.
        txt_valor_base.Text = "0,00"
        txt_desconto_a.Text = "0,00"
        txt_desconto_b.Text = "0,00"
        txt_desconto_c.Text = "0,00"
        txt_mais_ipi.Text = "0,00"
        txt_mais_icms.Text = "0,00"
        txt_mais_frete.Text = "0,00"
        txt_mais_outros.Text = "0,00"
        txt_valor_custos.Text = "0,00"
        txt_perc_atacado.Text = "0,00"
        txt_perc_varejo.Text = "0,00"
        txt_valor_atacado.Text = "0,00"
        txt_valor_varejo.Text = "0,00"

        txt_estoque_a.Text = "0,00"
        txt_estoque_b.Text = "0,00"
        txt_estoque_minimo.Text = "0,00"
        txt_estoque_maximo.Text = "0,00"


        txt_data_cadastro.Value = Now
        txt_data_ultima_venda.Text = ""
        txt_data_ultima_compra.Text = ""
        txt_valor_ultima_compra.Text = "0,00"
        txt_ultimo_fornecedor.Text = ""
        txt_ultima_qtde_comprado.Text = "0,00"

        txt_peso_bruto.Text = "0,00"
        txt_peso_liquido.Text = "0,00"
        txt_classificacao_ipi.Text = ""
        txt_classificacao_fiscal.Text = ""
        txt_aliquota_ipi.Text = "0,00"
        txt_aliquota_icms.Text = "0,00"
        txt_iva.Text = "0,00"
        txt_red_icms.Text = "0,00"
        txt_fornecedor.Text = ""

        txt_localizacao.Text = ""
        txt_caracteristica.Text = ""

        txt_comissao.Text = "0,00"
        txt_comissao_marceneiro.Text = "0,00"


        txt_codigo_produto_fornecedor.Text = ""

        txt_ccusto.Text = ""
        cmb_ccusto.Text = ""

        txt_caminho_imagem.Text = ""

        txt_medida_01.Text = "0,00"
        txt_medida_02.Text = "0,00"

        txt_produto_ref.Text = ""
        cmb_produto_ref.Text = ""
        txt_quantidade_ref.Text = "0,00"

        txt_garantia.Text = ""

        TabControl1.SelectedTab = TabPage1
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        limpar_form()
        txt_codigo.Focus()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Rotina_Salvar()

        ' A description is required. Only an empty box is rejected; spaces pass.
        If txt_descricao.Text = "" Then
            MsgBox("Informa a descrição do produto", MsgBoxStyle.Critical, "Erro.")
            txt_descricao.Focus()
            Exit Sub
        End If

        ' An empty code means a new product, which gets a generated code and a stock entry. Any
        ' other code updates the existing product.
        If txt_codigo.Text = "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveLast()

                ' The next code is id_produto of the last row this query returns, plus one. For
                ' example, 41 becomes "42".
                txt_codigo.Text = TB.Fields("id_produto").Value + 1
                ' This pads the code to six digits, so "42" becomes "000042". A code already
                ' longer than six digits is left as is.
                txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")
            Else
                ' An empty produto table starts numbering at 000001.
                txt_codigo.Text = "000001"

            End If

            ' The barcode defaults to the product code. It is set before Gravar_BD so the default
            ' is saved with the product.
            If txt_codigo_barras.Text = "" Then txt_codigo_barras.Text = txt_codigo.Text
            ' This must run after the code is assigned, because the kardex row below reuses
            ' txt_codigo.
            Call Gravar_BD()

            ' This is the opening stock entry for a new product. The six ? placeholders are
            ' positional and are filled by the six Adicionar_Parametro calls below, in this order:
            ' id_produto, descricao, unidade_medida, quantidade, estoque_atual, valor. The date is
            ' inlined as yyyy/MM/dd.
            sql = "insert into kardex(id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento,descricao_movimento, valor) values (?,?,?,?, '0',?,'" & Format(Now, "yyyy/MM/dd") & "','000000000','INICIO','CADASTRO INICIAL DO PRODUTO',?)"
            Dim cmd_kardex As New ADODB.Command
            cmd_kardex.ActiveConnection = Conexao
            cmd_kardex.CommandText = sql
            Adicionar_Parametro(cmd_kardex, txt_codigo.Text)
            Adicionar_Parametro(cmd_kardex, txt_descricao.Text)
            Adicionar_Parametro(cmd_kardex, txt_unidade_medida.Text)
            ' The opening quantity is estoque_a plus estoque_b, parsed with CDbl under the current
            ' culture, so both boxes must hold numbers. With a comma-decimal culture, "10,50" +
            ' "2,00" = 12.5, which formats as "12,5" and is sent as "12.5".
            Adicionar_Parametro(cmd_kardex, Replace(CDbl(txt_estoque_a.Text) + CDbl(txt_estoque_b.Text), ",", "."))
            ' The previous stock is written as '0', so the current stock after the opening entry
            ' equals the opening quantity.
            Adicionar_Parametro(cmd_kardex, Replace(CDbl(txt_estoque_a.Text) + CDbl(txt_estoque_b.Text), ",", "."))
            ' The cost text has its decimal comma turned into a dot, so "15,90" becomes "15.90".
            Adicionar_Parametro(cmd_kardex, Replace(txt_valor_custos.Text, ",", "."))
            cmd_kardex.Execute()
            ' This closes the recordset that was opened only to work out the next code.
            TB.Close()

        Else
            ' On update, an empty barcode is also filled with the product code.
            If txt_codigo_barras.Text = "" Then txt_codigo_barras.Text = txt_codigo.Text
            Call Alterar_BD()


        End If

        ' Both paths clear the form afterwards, including the code, so the next save starts as a
        ' new product.
        limpar_form()
        txt_codigo.Focus()

    End Sub

    Private Sub Adicionar_Parametro(ByVal cmd As ADODB.Command, ByVal valor As String)
        ' The declared size is at least 1, so an empty value still gets a valid variable-length
        ' parameter. Parameters are appended in call order, and that order must match the ? order
        ' in the SQL.
        cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
    End Sub

End Class
