' A data-entry screen for customer service records, driven by function keys and filled from the
' database when it opens. On load it clears the fields and fills the lookup combo boxes. Each
' loader reuses the shared recordset TB over the shared connection Conexao, opening and closing it
' in turn. Shared flags decide whether saving is allowed and whether the queue panel and its data
' are shown. Enter moves focus like Tab, and F2 through F9 and Escape run the form's routines.
Partial Public Class frm_cad_atendimento
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmb_arquiteto As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Cachedrpt_venda_por_vendedor1 As Cachedrpt_venda_por_vendedor
    Friend WithEvents txt_arquiteto As System.Windows.Forms.TextBox
    Friend WithEvents bt_acompanhamento As System.Windows.Forms.Button
    Friend WithEvents Cachedrpt_venda_por_vendedor2 As Cachedrpt_venda_por_vendedor
    Friend WithEvents txt_id_condominio As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmb_condominio As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txt_ponto_referencia As System.Windows.Forms.TextBox
    Friend WithEvents bt_atualizar_arquiteto As System.Windows.Forms.Button
    Friend WithEvents bt_atualizar_condominio As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txt_bairro As System.Windows.Forms.TextBox
    Friend WithEvents bt_espera As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txt_contato As System.Windows.Forms.TextBox
    Friend WithEvents txt_fone_contato As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipo_projeto As System.Windows.Forms.ComboBox
    Friend WithEvents txt_numero_cliente As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txt_complemento_cliente As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txt_cidade_cliente As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmb_interesse As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txt_id_captador As System.Windows.Forms.TextBox
    Friend WithEvents cmb_captador As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents bt_icl As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents bt_promob As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txt_cpf_cliente As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmb_trouxe_planta As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txt_digitou As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txt_hora As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents bt_pular_vez As System.Windows.Forms.Button
    Friend WithEvents txt_senha As System.Windows.Forms.TextBox
    Friend WithEvents lbl_nome_usuario As System.Windows.Forms.Label
    Friend WithEvents lbl_id_usuario As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label

    ''' <summary>
    ''' Each key is tested by its own If rather than an ElseIf chain, but only one KeyCode arrives
    ''' per event, so at most one action runs. F4 first stores this form's name in the shared
    ''' vNome_Formulario, then shows the search form as an MDI child of frm_menu.
    ''' </summary>
    Private Sub frm_cad_atendimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then Call Rotina_Salvar()
        If e.KeyCode = Keys.F4 Then
            vNome_Formulario = "frm_cad_atendimento"
            frm_cad_atendimento_pesq.MdiParent = frm_menu
            frm_cad_atendimento_pesq.Show()
        End If
        If e.KeyCode = Keys.F5 Then Call Rotina_Limpar()
        If e.KeyCode = Keys.F6 Then frm_cad_atendimento_mostra.Show()
        If e.KeyCode = Keys.F7 Then Call Rotina_Perda()
        If e.KeyCode = Keys.F8 Then Call Rotina_Espera()
        If e.KeyCode = Keys.F9 Then Call Rotina_Acompanhamento()

        If e.KeyCode = Keys.Escape Then Me.Close()

    End Sub

    ''' <summary>
    ''' Turns Enter into Tab so the user can move through the fields with Enter.
    ''' </summary>
    Private Sub frm_cad_atendimento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking the key as handled stops the Enter character from reaching the focused
            ' control, so only the simulated Tab takes effect.
            e.Handled = True
            Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub


    ''' <summary>
    ''' Fills cmb_arquiteto with every name from the arquiteto table in alphabetical order. Items
    ''' are appended and the list is not cleared first, so calling this twice would list each name
    ''' twice.
    ''' </summary>
    Private Sub Carregar_Arquiteto()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count. Without it, the check
        ' below could see -1 and skip the loop.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from arquiteto order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The blank first entry is added only when there are rows, so it lets the user pick no
        ' one. If the table is empty, the combo stays completely empty.
        If TB.RecordCount > 0 Then
            cmb_arquiteto.Items.Add("")
            Do While TB.EOF = False
                cmb_arquiteto.Items.Add(TB.Fields.Item("nome").Value)
                TB.MoveNext()
            Loop
        End If
        ' TB is shared with the other loaders, so it must be closed before the next routine
        ' reopens it.
        TB.Close()

    End Sub

    ''' <summary>
    ''' limpar_form runs before the loaders so the fields start empty before the combos are filled.
    ''' </summary>
    Private Sub frm_cad_atendimento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        limpar_form()
        Carregar_Vendedor()
        Carregar_Cliente()
        Carregar_Arquiteto()
        Carregar_Condominio()
        Carregar_Captador()

        ' When the active connection flag equals "obp", the save button is disabled, but the F2
        ' shortcut still calls Rotina_Salvar directly.
        If vConexao_Ativa = "obp" Then
            bt_salvar.Enabled = False
        End If

        ' Only the exact value "Sim" loads the queue and shows Panel3; any other value, including
        ' an empty one, hides the panel.
        If vNA_VEZ = "Sim" Then
            Carregar_Na_Vez()
            Panel3.Visible = True
        Else
            Panel3.Visible = False

        End If


    End Sub

End Class
