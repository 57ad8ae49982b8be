' Manages a product record's pricing and lookups on the product registration form.
' Calcular_Preco_Produto turns the base value into a cost by applying up to three chained
' discounts and four compounded surcharges, then derives wholesale and retail prices from that
' cost. Cost centre and reference product names typed in combos are resolved to ids through
' parameterised queries built by Criar_Comando on Conexao, each opening a new TB recordset and
' closing it before returning. Numeric boxes filter keystrokes through SoNumeros and are
' reformatted to two decimals on leaving. Save, delete and search buttons hand off to
' Rotina_Salvar, Rotina_Excluir and the search form.
Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to these boxes; the value and percentage
    ''' boxes feed Calcular_Preco_Produto, which writes into the cost, wholesale and retail boxes.
    ''' </summary>
    Friend WithEvents txt_descricao As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_varejo As System.Windows.Forms.TextBox
    Friend WithEvents txt_perc_varejo As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_atacado As System.Windows.Forms.TextBox
    Friend WithEvents txt_perc_atacado As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_custos As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor_base As System.Windows.Forms.TextBox

    Private Sub Calcular_Preco_Produto()

        ' Any runtime error from here on is not raised; execution continues with the next
        ' statement, so the user gets no message.
        On Error Resume Next

        ' Starts at 0, so if the base value is not above zero every later multiplication keeps it
        ' 0 and all three outputs show 0.00.
        Dim preco_gerado As Double

        'Variavel recebe o valor base
        If txt_valor_base.Text > 0 Then
            preco_gerado = txt_valor_base.Text
        End If

        'Variavel atribui o desconto A caso esteja com valor
        If txt_desconto_a.Text > 0 Then
            ' Multiplying by (pct/100 - 1) gives a negative product, and Math.Abs turns it into
            ' price*(1 - pct/100): base 100 with discount A 10 gives 100*(-0.9) = -90, then 90.
            preco_gerado = Math.Abs(preco_gerado * ((txt_desconto_a.Text / 100) - 1))
        End If

        'Variavel atribui o desconto B caso esteja com valor
        If txt_desconto_b.Text > 0 Then
            ' Discounts chain on the already discounted price, so 10% then 5% on 100 gives 90*0.95
            ' = 85.5, not 85.
            preco_gerado = Math.Abs(preco_gerado * ((txt_desconto_b.Text / 100) - 1))
        End If

        'Variavel atribui o desconto C caso esteja com valor
        If txt_desconto_c.Text > 0 Then
            preco_gerado = Math.Abs(preco_gerado * ((txt_desconto_c.Text / 100) - 1))
        End If

        'Variavel atribui valor do ipi caso esteja com alguma coisa
        If txt_mais_ipi.Text > 0 Then
            ' Surcharges also compound: IPI 10 on 85.5 gives 94.05, and IPI 10 plus ICMS 10
            ' together multiply by 1.21 rather than 1.20.
            preco_gerado = preco_gerado * (1 + Math.Abs(txt_mais_ipi.Text / 100))
        End If

        'Variavel atribui valor do icms caso esteja com alguma coisa
        If txt_mais_icms.Text > 0 Then
            preco_gerado = preco_gerado * (1 + Math.Abs(txt_mais_icms.Text / 100))
        End If

        'Variavel atribui valor do frete caso tenha alguma coisa
        If txt_mais_frete.Text > 0 Then
            preco_gerado = preco_gerado * (1 + Math.Abs(txt_mais_frete.Text / 100))
        End If

        'Variavel atribui um outro valor caso tenha alguma coisa lá
        If txt_mais_outros.Text > 0 Then
            preco_gerado = preco_gerado * (1 + Math.Abs(txt_mais_outros.Text / 100))
        End If

        'Joga o valor de custo no campo txt_valor_custos
        txt_valor_custos.Text = Format(preco_gerado, "####0.00")


        'Joga o valor para o atacado caso tenha sido digitado o percentual
        If txt_perc_atacado.Text > 0 Then
            ' The margin is applied on the cost, not on the base: cost 94.05 with 20% wholesale
            ' gives 94.05*1.2 = 112.86.
            txt_valor_atacado.Text = Format(preco_gerado * (Math.Abs(1 + (txt_perc_atacado.Text / 100))), "####0.00")
        Else
            ' With no percentage the wholesale price equals the cost; "#0.00" produces the same
            ' text as "####0.00".
            txt_valor_atacado.Text = Format(preco_gerado, "#0.00")
        End If


        'Joga o valor para o VAREJO caso tenha sido digitado o percentual
        If txt_perc_varejo.Text > 0 Then
            txt_valor_varejo.Text = Format(preco_gerado * (Math.Abs(1 + (txt_perc_varejo.Text / 100))), "####0.00")
        Else
            txt_valor_varejo.Text = Format(preco_gerado, "#0.00")
        End If

    End Sub

    ''' <summary>
    ''' Returns an unexecuted command bound to Conexao whose single input parameter fills the one
    ''' "?" placeholder in sql; callers pass it to Recordset.Open, which runs it.
    ''' </summary>
    Private Function Criar_Comando(ByVal sql As String, ByVal valor As String) As ADODB.Command

        'Monta o comando com o valor como parametro
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = sql
        ' The size is the text length, but at least 1, so an empty value still yields a valid
        ' parameter size: "ABC" gives 3 and "" gives 1.
        comando.Parameters.Append(comando.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, _
                ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Return comando

    End Function

    ''' <summary>
    ''' Shows the default instance of the search form as an MDI child of the menu form.
    ''' </summary>
    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click

        'Habilita o form produto para ser pesquisado
        frm_pesq_produto.MdiParent = frm_menu
        frm_pesq_produto.Show()

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        Rotina_Salvar()

    End Sub

    ''' <summary>
    ''' Translates the chosen cost centre description into its id when the combo loses focus; an
    ''' empty combo leaves txt_ccusto unchanged.
    ''' </summary>
    Private Sub cmb_ccusto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_ccusto.LostFocus

        'Se o cmb_ccusto não tiver nada, não continua o codigo
        If cmb_ccusto.Text = "" Then
            Exit Sub
        End If

        'Abre a tabela central de custos verifica se o nome é valido e retorna o codigo
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real number of rows, which the test
        ' below depends on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from centro_custo where descricao_ccusto = ?", cmb_ccusto.Text), , _
                ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        'Se encontrar o nome na tabela centro_custo retorna o codigo
        If TB.RecordCount > 0 Then
            ' Only the first matching record's id is used if several rows share the description.
            txt_ccusto.Text = TB.Fields("id_ccusto").Value
        Else
            MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            ' Returning focus to the combo keeps the user on it until a valid name is entered or
            ' it is cleared.
            cmb_ccusto.Focus()
        End If

        ' The recordset is closed on both branches, so TB is left closed after each lookup.
        TB.Close()

    End Sub

    Private Sub bt_caminho_imagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_caminho_imagem.Click

        Dim frm_atalho As New OpenFileDialog
        Dim rotina_atalho As System.Windows.Forms.DialogResult
        Dim janela_atalho As String

        'Parametros da janela
        frm_atalho.Title = "Abrir como"
        frm_atalho.FileName = "Nome do arquivo"
        frm_atalho.Filter = "Arquivos imagem (*.jpg)|*.jpg"

        'Mostra janela
        rotina_atalho = frm_atalho.ShowDialog()

        'Se o usuário cancelar, não altera a imagem
        If rotina_atalho <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        'Atribui o atalho no campo txt_caminho_imagem
        janela_atalho = frm_atalho.SafeFileName()
        txt_caminho_imagem.Text = janela_atalho

        'Mostra a imagem no pct_caminho_imagem
        On Error Resume Next 'Faço isso caso o usuário crie uma pasta com outro nome
        Dim imagemAnterior As Image = pct_caminho_imagem.Image
        pct_caminho_imagem.Image = Image.FromFile("c:\renvavo\biblioteca_img\" & janela_atalho)
        ' The old image is disposed only when a new one actually replaced it; after a failed load
        ' it is still the displayed object, so it is kept.
        If imagemAnterior IsNot Nothing AndAlso imagemAnterior IsNot pct_caminho_imagem.Image Then imagemAnterior.Dispose()

    End Sub

    Private Sub txt_descricao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_descricao.LostFocus

        'Deixa a caixa de texto em maisuculo
        txt_descricao.Text = txt_descricao.Text.ToUpper
    End Sub

    ''' <summary>
    ''' The typed character's code goes through SoNumeros; a result of 0 marks it as rejected and
    ''' Handled = True stops it reaching the box.
    ''' </summary>
    Private Sub txt_comissao_marceneiro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao_marceneiro.KeyPress

        Dim tecla_pressionada As Int16

        tecla_pressionada = Microsoft.VisualBasic.Asc(e.KeyChar)
        tecla_pressionada = SoNumeros(tecla_pressionada)

        If tecla_pressionada = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txt_comissao_marceneiro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_marceneiro.LostFocus

        If txt_comissao_marceneiro.Text <> "" Then
            Dim valor_string As Double
            ' Assigning the text to a Double relies on implicit conversion under the current
            ' culture, then it is rewritten with two decimals: "12,5" becomes "12,50".
            valor_string = txt_comissao_marceneiro.Text
            txt_comissao_marceneiro.Text = valor_string.ToString("#0.00")
        Else
            ' An empty box becomes the literal "0,00", which uses a comma as the decimal separator
            ' regardless of culture.
            txt_comissao_marceneiro.Text = "0,00"
        End If

    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click

        Rotina_Excluir()

    End Sub

    ''' <summary>
    ''' Same keystroke filter as the commission box, applied to the first measurement.
    ''' </summary>
    Private Sub txt_medida_01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_medida_01.KeyPress

        Dim tecla_pressionada As Int16

        tecla_pressionada = Microsoft.VisualBasic.Asc(e.KeyChar)
        tecla_pressionada = SoNumeros(tecla_pressionada)

        If tecla_pressionada = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same two-decimal normalisation as the commission box, with empty text becoming "0,00".
    ''' </summary>
    Private Sub txt_medida_01_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_medida_01.LostFocus

        If txt_medida_01.Text <> "" Then
            Dim valor_string As Double
            valor_string = txt_medida_01.Text
            txt_medida_01.Text = valor_string.ToString("#0.00")
        Else
            txt_medida_01.Text = "0,00"
        End If

    End Sub

    ''' <summary>
    ''' Same keystroke filter, applied to the second measurement.
    ''' </summary>
    Private Sub txt_medida_02_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_medida_02.KeyPress

        Dim tecla_pressionada As Int16

        tecla_pressionada = Microsoft.VisualBasic.Asc(e.KeyChar)
        tecla_pressionada = SoNumeros(tecla_pressionada)

        If tecla_pressionada = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same two-decimal normalisation for the second measurement.
    ''' </summary>
    Private Sub txt_medida_02_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_medida_02.LostFocus

        If txt_medida_02.Text <> "" Then
            Dim valor_string As Double
            valor_string = txt_medida_02.Text
            txt_medida_02.Text = valor_string.ToString("#0.00")
        Else
            txt_medida_02.Text = "0,00"
        End If

    End Sub

    ''' <summary>
    ''' Resolves the reference product description to its id; with no match txt_produto_ref keeps
    ''' its old value and no message is shown.
    ''' </summary>
    Private Sub cmb_produto_ref_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_produto_ref.LostFocus

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from produto where descricao = ?", cmb_produto_ref.Text), , _
                ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            ' Each matching row overwrites the id, so when descriptions repeat the last row read
            ' wins.
            Do While TB.EOF = False

                txt_produto_ref.Text = TB.Fields("id_produto").Value

                TB.MoveNext()
            Loop

        End If

        TB.Close()

    End Sub

    ''' <summary>
    ''' Same keystroke filter, applied to the reference quantity.
    ''' </summary>
    Private Sub txt_quantidade_ref_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_quantidade_ref.KeyPress

        Dim tecla_pressionada As Int16

        tecla_pressionada = Microsoft.VisualBasic.Asc(e.KeyChar)
        tecla_pressionada = SoNumeros(tecla_pressionada)

        If tecla_pressionada = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same two-decimal normalisation for the reference quantity.
    ''' </summary>
    Private Sub txt_quantidade_ref_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_quantidade_ref.LostFocus

        If txt_quantidade_ref.Text <> "" Then
            Dim valor_string As Double
            valor_string = txt_quantidade_ref.Text
            txt_quantidade_ref.Text = valor_string.ToString("#0.00")
        Else
            txt_quantidade_ref.Text = "0,00"
        End If

    End Sub

    Private Sub cmb_familia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_familia.SelectedIndexChanged

    End Sub

    Private Sub txt_valor_base_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_base.TextChanged


    End Sub

    Private Sub txt_perc_varejo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_perc_varejo.TextChanged

    End Sub

End Class
