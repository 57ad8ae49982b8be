' Product registration form. On load it resets every field and fills its lookup combo boxes from
' the database. Function keys and buttons then drive save, delete, search, clear and close. Each
' lookup loader and the save routine reuse one shared recordset, TB, and the shared connection,
' Conexao. Because of this, each routine opens TB, reads it and closes it before the next routine
' reassigns it. Saving with an empty code allocates the next product code, hands off to Gravar_BD
' and writes an opening kardex entry; saving with a code filled in hands off to Alterar_BD.
Partial Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Form-level shortcuts: F2 saves, F3 deletes, F4 opens product search, F5 clears and Esc
    ''' closes. In WinForms, keys pressed inside child controls only reach this handler when the
    ''' form's KeyPreview is on.
    ''' </summary>
    Private Sub frm_cad_produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then

            ' MdiParent is set before Show so the default search-form instance opens inside the
            ' frm_menu window rather than as a separate top-level window.
            frm_pesq_produto.MdiParent = frm_menu

            frm_pesq_produto.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub


    Private Sub frm_cad_produto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Keys.Enter converts to character 13. Marking it handled keeps the text box from
        ' processing Enter, and the queued TAB moves focus to the next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    ''' <summary>
    ''' Clearing runs before the loaders, and each loader only appends items without emptying its
    ''' combo box. The lists are therefore correct once per form instance, and running the loaders
    ''' again would duplicate entries.
    ''' </summary>
    Private Sub frm_cad_produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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
    ''' <summary>
    ''' Fills the reference-product combo with every product description, in whatever order the
    ''' table returns them.
    ''' </summary>
    Private Sub Carregar_Produto_Ref()

        TB = New ADODB.Recordset
        ' A client-side cursor makes ADO report a real RecordCount. Server-side cursors can report
        ' -1, which would make the count check below skip the loop.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' An empty recordset has no current row, so MoveFirst and the field reads are skipped when
        ' nothing was returned.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_produto_ref.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If

        ' TB must be closed here because the next loader assigns a new recordset to the same
        ' shared variable.
        TB.Close()


    End Sub

    Private Sub Carregar_Familia()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' Sorting in SQL gives the family combo alphabetical order without needing the control's
        ' Sorted property.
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
    ''' <summary>
    ''' Chooses the ICMS situation list from the company's tax regime. Only the first empresa row is
    ''' examined, because the cursor never moves past it.
    ''' </summary>
    Private Sub Carregar_ST()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            Try
                ' Only this exact text selects the three-digit list; any other value falls through
                ' to the two-digit list. If reading or comparing crt throws, the catch leaves the
                ' combo empty and asks the user to set the regime in the company registration.
                If TB.Fields("crt").Value = "1 - Simples Nacional" Then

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

        TB.Close()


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

    ''' <summary>
    ''' Resets the form to a blank product: text fields become empty, numeric fields become "0,00",
    ''' the registration date becomes now, and the first tab is selected.
    ''' </summary>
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

        ' Comma-decimal zeros keep these boxes parseable by CDbl in Rotina_Salvar under the
        ' comma-decimal culture the form is written for. An empty string here would make CDbl
        ' throw.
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
        txt_aliq_PIS.Text = "0,00"
        txt_aliq_cofins.Text = "0,00"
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

    ''' <summary>
    ''' Shared by the Clear button and F5 so both reset the form and return focus to the code field.
    ''' </summary>
    Private Sub Rotina_Limpar()
        limpar_form()
        txt_codigo.Focus()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the input, then chooses insert or update from whether a product code is present.
    ''' After either path it clears the form for the next entry.
    ''' </summary>
    Private Sub Rotina_Salvar()

        If txt_descricao.Text = "" Then
            MsgBox("Informa a descrição do produto", MsgBoxStyle.Critical, "Erro.")
            txt_descricao.Focus()
            Exit Sub
        End If

        ' A blank code means a new product; the code is generated here, not typed by the user.
        If txt_codigo.Text = "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            ' Ordering by id_produto makes MoveLast land on the highest existing id.
            TB.Open("Select * from produto order by id_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveLast()

                ' The field value is added to 1 numerically before padding. For example, a last id
                ' of 41 gives 42, and PadLeft turns that into "000042".
                txt_codigo.Text = TB.Fields("id_produto").Value + 1
                txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")
            Else
                ' With no products yet, numbering starts at 000001.
                txt_codigo.Text = "000001"

            End If

            ' When no barcode is entered, the product code is used as the barcode.
            If txt_codigo_barras.Text = "" Then txt_codigo_barras.Text = txt_codigo.Text
            ' Gravar_BD runs after the code and barcode are set, so it sees the final values.
            Call Gravar_BD()

            ' The six question marks are bound by position, in this order: id, description, unit,
            ' quantity, current stock, value. The Adicionar_Parametro calls below must keep that
            ' order. Previous stock is fixed at '0', and the movement is tagged INICIO with an
            ' all-zero document id.
            sql = "insert into kardex(id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento,descricao_movimento, valor) values (?,?,?,?, '0',?,'" & Format(Now, "yyyy/MM/dd") & "','000000000','INICIO','CADASTRO INICIAL DO PRODUTO',?)"
            Dim cmd_kardex As New ADODB.Command
            cmd_kardex.ActiveConnection = Conexao
            cmd_kardex.CommandText = sql
            Adicionar_Parametro(cmd_kardex, txt_codigo.Text)
            Adicionar_Parametro(cmd_kardex, txt_descricao.Text)
            Adicionar_Parametro(cmd_kardex, txt_unidade_medida.Text)
            ' Stock A and B are summed as numbers and turned back into text with the decimal comma
            ' swapped for a dot. For example, "2,50" plus "1,00" gives 3.5, which becomes "3,5"
            ' and then "3.5". The same total goes to both quantity and current stock because the
            ' starting stock is zero.
            Adicionar_Parametro(cmd_kardex, Replace(CDbl(txt_estoque_a.Text) + CDbl(txt_estoque_b.Text), ",", "."))
            Adicionar_Parametro(cmd_kardex, Replace(CDbl(txt_estoque_a.Text) + CDbl(txt_estoque_b.Text), ",", "."))
            ' The cost text goes in without numeric parsing; only the comma is swapped, so "12,50"
            ' is sent as "12.50".
            Adicionar_Parametro(cmd_kardex, Replace(txt_valor_custos.Text, ",", "."))
            cmd_kardex.Execute()
            ' TB has stayed open since the code lookup and is closed only after the kardex insert.
            TB.Close()

        Else
            ' An existing code is updated in place, and the barcode gets the same default as on
            ' insert.
            If txt_codigo_barras.Text = "" Then txt_codigo_barras.Text = txt_codigo.Text
            Call Alterar_BD()


        End If

        limpar_form()
        txt_codigo.Focus()

    End Sub

    ''' <summary>
    ''' Appends an unnamed, positional varchar input parameter. Its size is the value's length but
    ''' at least 1, so an empty string still gets a valid nonzero size.
    ''' </summary>
    Private Sub Adicionar_Parametro(ByVal cmd As ADODB.Command, ByVal valor As String)
        cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
    End Sub

End Class
