' Manages a data-entry form for a person's personal, document, banking, payroll and work-hour
' fields, with keyboard shortcuts and field resets. On load, limpar_form blanks the fields, the
' state combo is bound to a fixed list, and the bank combo is filled from the banco table through
' the shared TB recordset and Conexao connection, which must already be open. Key handlers send
' F2, F3 and F5 to the save, delete and clear routines and F4 to a search form, while Enter is
' turned into Tab to step between fields.
Partial Public Class frm_cad_usuario
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txt_comissao As System.Windows.Forms.TextBox
    Friend WithEvents txt_ajuda_custo As System.Windows.Forms.TextBox
    Friend WithEvents txt_salario As System.Windows.Forms.TextBox
    Friend WithEvents txt_plano_saude As System.Windows.Forms.TextBox
    Friend WithEvents txt_salario_familia As System.Windows.Forms.TextBox
    Friend WithEvents txt_vale_transporte As System.Windows.Forms.TextBox
    Friend WithEvents txt_seguro_vida As System.Windows.Forms.TextBox
    Friend WithEvents txt_vale_refeicao As System.Windows.Forms.TextBox
    Friend WithEvents txt_vale_combustivel As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txt_banco_deposito As System.Windows.Forms.TextBox
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents cmb_funcionario_ativo As System.Windows.Forms.ComboBox
    Friend WithEvents txt_data_admissao As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_atend_venda As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmb_cargo As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents bt_contrato_trabalho As System.Windows.Forms.Button
    ''' <summary>
    ''' The four shift times are plain text boxes rather than pickers, so code reading them gets
    ''' text, and limpar_form resets each to "00:00".
    ''' </summary>
    Friend WithEvents dt_hora_saida_2 As System.Windows.Forms.TextBox
    Friend WithEvents dt_hora_entrada_2 As System.Windows.Forms.TextBox
    Friend WithEvents dt_hora_saida_1 As System.Windows.Forms.TextBox
    Friend WithEvents dt_hora_entrada_1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' txt_comissao_01 to _04 are separate from txt_comissao, and limpar_form resets each of them
    ''' to "0,00" near its end.
    ''' </summary>
    Friend WithEvents txt_comissao_03 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txt_comissao_02 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txt_comissao_01 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txt_comissao_04 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Each key is tested by its own If, so a key triggers at most one action. F4 makes the search
    ''' form's default instance an MDI child of frm_menu before showing it, so it opens inside that
    ''' window.
    ''' </summary>
    Private Sub frm_cad_usuario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F2 Then Rotina_Salvar()
        If e.KeyCode = Keys.F3 Then Rotina_Excluir()
        If e.KeyCode = Keys.F4 Then frm_pesq_usuario.MdiParent = frm_menu : frm_pesq_usuario.Show()
        If e.KeyCode = Keys.F5 Then Rotina_Limpar()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub


    Private Sub frm_cad_usuario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Convert.ToChar(Keys.Enter) gives the carriage-return character. Marking it handled keeps
        ' the Enter from reaching the control, and SendKeys then moves focus to the next control
        ' in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_usuario_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clearing runs before Carregar_Estado, so the later binding decides what cmb_uf shows
        ' rather than the blank text set here.
        limpar_form()
        Carregar_Estado()
        Carregar_Banco()


        txt_id_usuario.Focus()

        ' End stops the whole application at once, without raising form closing events, when the
        ' shared connection flag equals this value. The combos are already filled by then.
        If vConexao_Ativa = "obp" Then
            End
        End If

      
    End Sub

    Private Sub Carregar_Banco()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount a real row count. A server-side cursor can report
        ' -1, and the guard below would then skip every row.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from banco order by descricao_banco", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Items are appended rather than replaced, one per row in descricao_banco order.
                ' TB.Close afterwards releases the shared recordset for its next use.
                cmb_banco.Items.Add(TB.Fields("descricao_banco").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()


    End Sub


    Private Sub Carregar_Estado()
        Dim lista_estado As String()
        ' SP comes before the alphabetical rest, and binding an array as DataSource leaves its
        ' first item selected, so SP is the initial state.
        lista_estado = New String() {"SP", "AC", "AL", "AP", "AM", "BA", "CE", "DF", "ES", "GO", "MA", "MT", "MS", "MG", "PA", "PB", "PR", "PE", "PI", "RJ", "RN", "RS", "RO", "RR", "SC", "SE", "TO"}
        cmb_uf.DataSource = lista_estado
    End Sub

    Private Sub limpar_form()
        Dim data As Date
        data = DateTime.Now

        txt_id_usuario.Text = ""
        txt_senha.Text = ""
        ' Setting a DateTimePicker's Text parses the string, so today's date in day/month/year
        ' order becomes the admission date.
        txt_data_admissao.Text = Format(DateTime.Now, "dd/MM/yyyy")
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

        ' Money fields start at "0,00", with a comma as decimal separator, rather than as empty
        ' text.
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

        cmb_funcionario_ativo.Text = "Ativo?"
        cmb_atend_venda.Text = ""
        cmb_cargo.Text = ""

        txt_comissao_01.Text = "0,00"
        txt_comissao_02.Text = "0,00"
        txt_comissao_03.Text = "0,00"
        txt_comissao_04.Text = "0,00"
        ' Switching back to the first tab after clearing returns the user to the start of the
        ' form.
        tb_dados.SelectedTab = TabPage1

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_cota_mensal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_cota_mensal.KeyPress
        ' The key is converted to a Short and passed to SoNumeros. A result of 0 marks it as
        ' rejected, and setting Handled drops the character so it never reaches the text box.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub


End Class
