' A Windows Forms screen for entering user and employee records. On load it resets every field to
' its default, binds a fixed list of state codes, and fills the bank and company combo boxes by
' reading tables through the reused ADODB recordset TB over Conexao. Function keys route to the
' save, delete, search and clear routines, and Enter moves focus the way Tab does. Four money
' fields accept only the keys that SoNumeros lets through, and each is rewritten to two decimals
' when it loses focus.
Imports ADODB
Partial Public Class frm_cad_usuario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F4 shows the default instance of frm_pesq_usuario as an MDI child of frm_menu, so the search
    ''' form opens inside the main window and not as a separate top-level window.
    ''' </summary>
    Private Sub frm_cad_usuario_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_usuario.MdiParent = frm_menu
            frm_pesq_usuario.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Marking the Enter key as handled drops the character, and sending TAB then moves focus to
    ''' the next control in tab order.
    ''' </summary>
    Private Sub frm_cad_usuario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        'pular com enter
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' limpar_form runs before the combo boxes are filled, so its blank Text values are set first
    ''' and binding the state list can still select its first item.
    ''' </summary>
    Private Sub frm_cad_usuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        limpar_form()
        Carregar_Estado()
        Carregar_Banco()
        Carregar_Empresa()
        txt_id_usuario.Focus()
        ' When vConexao_Ativa equals "obp", End ends the whole application right after the form
        ' has loaded.
        If vConexao_Ativa = "obp" Then
            End
        End If
    End Sub
    ''' <summary>
    ''' A client-side cursor makes ADO fetch the full result, so RecordCount holds the real number
    ''' of rows and can be used as the empty-table test below.
    ''' </summary>
    Private Sub Carregar_Empresa()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not (TB.EOF)
                ' Each company name is added to two combo boxes, the employee's company and the
                ' access company, so both list the same names in razao_social order.
                cmb_razao_empresa.Items.Add(TB.Fields("razao_social").Value)
                cmb_nome_empresa_acesso.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        ' Items are appended and never cleared, so running this loader a second time on the same
        ' form would list every company twice.
        TB.Close()
    End Sub
    ''' <summary>
    ''' This follows the same pattern as Carregar_Empresa, but lists bank descriptions in cmb_banco
    ''' only; an empty banco table leaves the list empty.
    ''' </summary>
    Private Sub Carregar_Banco()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from banco order by descricao_banco", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not (TB.EOF)
                cmb_banco.Items.Add(TB.Fields("descricao_banco").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Estado()
        ' SP comes first, and the other codes follow in alphabetical order.
        Dim lista_estado() As String = New String() {"SP", "AC", "AL", "AP", "AM", "BA", "CE", "DF", "ES", "GO", "MA", "MT", "MS", "MG", "PA", "PB", "PR", "PE", "PI", "RJ", "RN", "RS", "RO", "RR", "SC", "SE", "TO"}
        ' Binding through DataSource selects the first item, so after Load the state box shows
        ' "SP" even though limpar_form cleared it.
        cmb_uf.DataSource = lista_estado
    End Sub
    ''' <summary>
    ''' Sets every field to a blank or a default: money fields get "0,00", single times get "00:00",
    ''' and each weekday's two entry and exit pairs and its total get "00:00:00".
    ''' </summary>
    Private Sub limpar_form()
        Dim data_adimissao As Date
        data_adimissao = Date.Now
        txt_id_usuario.Text = ""
        txt_senha.Text = ""
        txt_data_admissao.Text = Format(Date.Now, "dd/MM/yyyy")
        txt_nome.Text = ""
        txt_endereco.Text = ""
        txt_bairro.Text = ""
        txt_cidade.Text = ""
        cmb_uf.Text = ""
        txt_cep.Text = ""
        txt_telefone.Text = ""
        txt_celular.Text = ""
        txt_email.Text = ""
        txt_cpf.Text = ""
        txt_ctps.Text = ""
        txt_pis.Text = ""
        txt_rg.Text = ""
        txt_serie.Text = ""
        txt_cnh.Text = ""
        txt_titulo_eleitor.Text = ""
        txt_nome_pai.Text = ""
        txt_nome_mae.Text = ""
        dt_data_nascimento.Text = ""
        txt_naturalidade.Text = ""
        cmb_estado_civil.Text = ""
        cmb_acesso_sistema.Text = ""
        txt_observacao.Text = ""
        txt_cargo.Text = ""
        ' The money defaults use a comma as the decimal separator, which matches what the
        ' LostFocus handlers write under a comma-decimal culture.
        txt_cota_mensal.Text = "0,00"
        txt_salario.Text = "0,00"
        txt_ajuda_custo.Text = "0,00"
        txt_comissao.Text = "0,00"
        txt_salario_familia.Text = "0,00"
        txt_vale_refeicao.Text = "0,00"
        txt_vale_transporte.Text = "0,00"
        txt_vale_combustivel.Text = "0,00"
        txt_plano_saude.Text = "0,00"
        txt_seguro_vida.Text = "0,00"
        txt_banco_deposito.Text = ""
        cmb_banco.Text = ""
        txt_agencia.Text = ""
        txt_conta.Text = ""
        dt_hora_entrada_1.Text = "00:00"
        dt_hora_saida_1.Text = "00:00"
        dt_hora_entrada_2.Text = "00:00"
        dt_hora_saida_2.Text = "00:00"
        ' "Ativo?" is placed as prompt text in the combo box and is not a blank value.
        cmb_funcionario_ativo.Text = "Ativo?"
        cmb_atend_venda.Text = ""
        cmb_cargo.Text = ""
        txt_comissao_01.Text = "0,00"
        txt_comissao_02.Text = "0,00"
        txt_comissao_03.Text = "0,00"
        txt_comissao_04.Text = "0,00"
        txt_id_empresa.Text = ""
        cmb_razao_empresa.Text = ""
        TXT_E_MAIL_DE_ENVIO.Text = ""
        TXT_SENHA_E_MAIL.Text = ""
        cmb_apura_venda.Text = ""
        ' This field defaults to "Venda" and not to an empty value.
        cmb_carregar_gerenciamento.Text = "Venda"

        txt_hora_entrada_01_segunda.Text = "00:00:00"
        txt_hora_saida_01_segunda.Text = "00:00:00"
        txt_hora_entrada_02_segunda.Text = "00:00:00"
        txt_hora_saida_02_segunda.Text = "00:00:00"
        txt_hora_total_segunda.Text = "00:00:00"

        txt_hora_entrada_01_terca.Text = "00:00:00"
        txt_hora_saida_01_terca.Text = "00:00:00"
        txt_hora_entrada_02_terca.Text = "00:00:00"
        txt_hora_saida_02_terca.Text = "00:00:00"
        txt_hora_total_terca.Text = "00:00:00"

        txt_hora_entrada_01_quarta.Text = "00:00:00"
        txt_hora_saida_01_quarta.Text = "00:00:00"
        txt_hora_entrada_02_quarta.Text = "00:00:00"
        txt_hora_saida_02_quarta.Text = "00:00:00"
        txt_hora_total_quarta.Text = "00:00:00"

        txt_hora_entrada_01_quinta.Text = "00:00:00"
        txt_hora_saida_01_quinta.Text = "00:00:00"
        txt_hora_entrada_02_quinta.Text = "00:00:00"
        txt_hora_saida_02_quinta.Text = "00:00:00"
        txt_hora_total_quinta.Text = "00:00:00"

        txt_hora_entrada_01_sexta.Text = "00:00:00"
        txt_hora_saida_01_sexta.Text = "00:00:00"
        txt_hora_entrada_02_sexta.Text = "00:00:00"
        txt_hora_saida_02_sexta.Text = "00:00:00"
        txt_hora_total_sexta.Text = "00:00:00"

        txt_hora_entrada_01_sabado.Text = "00:00:00"
        txt_hora_saida_01_sabado.Text = "00:00:00"
        txt_hora_entrada_02_sabado.Text = "00:00:00"
        txt_hora_saida_02_sabado.Text = "00:00:00"
        txt_hora_total_sabado.Text = "00:00:00"

        txt_hora_entrada_01_domingo.Text = "00:00:00"
        txt_hora_saida_01_domingo.Text = "00:00:00"
        txt_hora_entrada_02_domingo.Text = "00:00:00"
        txt_hora_saida_02_domingo.Text = "00:00:00"
        txt_hora_total_domingo.Text = "00:00:00"

        txt_id_empresa_acesso.Text = ""
        cmb_nome_empresa_acesso.Text = ""

        ' Switching back to the first tab makes every cleared record start on the same page.
        tb_dados.SelectedTab = Me.TabPage1

    End Sub
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub txt_cota_mensal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_cota_mensal.KeyPress
        ' The same key filter is repeated for salario, ajuda_custo and comissao, each wired
        ' through Handles to its own text box.
        Dim c As Short
        c = CShort(Asc(e.KeyChar)) 'retorna o valor númerico do caracter
        c = SoNumeros(CShort(c)) 'chama a função que trata os caracteres
        If c = 0 Then 'se sonumeros retornou 0 então não deixa digitar
            e.Handled = True
        End If
    End Sub
    Private Sub txt_cota_mensal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cota_mensal.LostFocus
        If txt_cota_mensal.Text <> "" Then
            Dim duble As Double
            ' The text is converted to Double using the current culture; text that is not a valid
            ' number there gives zero. With a comma decimal culture, "1500" becomes "1500,00".
            Double.TryParse(txt_cota_mensal.Text, duble)
            txt_cota_mensal.Text = duble.ToString("#0.00")
        Else
            ' An empty field gets the literal text "0,00", whatever the current culture is.
            txt_cota_mensal.Text = "0,00"
        End If
    End Sub
    Private Sub txt_salario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_salario.KeyPress
        Dim c As Short
        c = CShort(Asc(e.KeyChar)) 'retorna o valor númerico do caracter
        c = SoNumeros(CShort(c)) 'chama a função que trata os caracteres
        If c = 0 Then 'se sonumeros retornou 0 então não deixa digitar
            e.Handled = True
        End If
    End Sub
    Private Sub txt_salario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_salario.LostFocus
        If txt_salario.Text <> "" Then
            Dim duble As Double
            ' Example: "2500,5" under a comma-decimal culture parses to 2500.5 and is shown as
            ' "2500,50"; text that fails to parse becomes 0 and is shown as "0,00".
            Double.TryParse(txt_salario.Text, duble)
            txt_salario.Text = duble.ToString("#0.00")
        Else
            txt_salario.Text = "0,00"
        End If
    End Sub
    Private Sub txt_ajuda_custo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ajuda_custo.KeyPress
        Dim c As Short
        c = CShort(Asc(e.KeyChar)) 'retorna o valor númerico do caracter
        c = SoNumeros(CShort(c)) 'chama a função que trata os caracteres
        If c = 0 Then 'se sonumeros retornou 0 então não deixa digitar
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' This handler normalises ajuda_custo in the same way as the salario handler above.
    ''' </summary>
    Private Sub txt_ajuda_custo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ajuda_custo.LostFocus
        If txt_ajuda_custo.Text <> "" Then
            Dim duble As Double
            Double.TryParse(txt_ajuda_custo.Text, duble)
            txt_ajuda_custo.Text = duble.ToString("#0.00")
        Else
            txt_ajuda_custo.Text = "0,00"
        End If
    End Sub
    Private Sub txt_comissao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao.KeyPress
        Dim c As Short
        c = CShort(Asc(e.KeyChar)) 'retorna o valor númerico do caracter
        c = SoNumeros(CShort(c)) 'chama a função que trata os caracteres
        If c = 0 Then 'se sonumeros retornou 0 então não deixa digitar
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Commission uses the same two-decimal rewrite; txt_comissao_01 to txt_comissao_04 have no
    ''' handlers here and keep whatever text is typed.
    ''' </summary>
    Private Sub txt_comissao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao.LostFocus
        If txt_comissao.Text <> "" Then
            Dim duble As Double
            Double.TryParse(txt_comissao.Text, duble)
            txt_comissao.Text = duble.ToString("#0.00")
        Else
            txt_comissao.Text = "0,00"
        End If
    End Sub
End Class
