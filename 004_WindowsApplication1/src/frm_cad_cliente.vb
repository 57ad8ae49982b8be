' Customer registration form that reads its lookup data over the ADODB connection Conexao. On load
' it clears the form and fills its combo boxes from database tables. Each loader reassigns the
' shared recordset TB, reads it and closes it before the next loader runs. When the
' related-customer or condominium combo loses focus, the typed or chosen name is looked up with a
' parameterized query, and the matching row's code is copied into a companion text box. Function
' keys F2 to F6 and Escape each call one form routine or close the form.
Imports ADODB
Imports System.Data.OleDb
Partial Public Class frm_cad_cliente
    Inherits System.Windows.Forms.Form

    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents dt_dn_conjuge As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txt_telefone_conjuge As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txt_nextel As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents bt_ficha_cliente As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_gerente As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txt_cliente_desde As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txt_banco As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txt_numero_conta As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txt_agencia As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txt_id_condominio As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents cmb_condominio As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents bt_mais As System.Windows.Forms.Button
    Friend WithEvents bt_cliente_relacionado As System.Windows.Forms.Button
    Friend WithEvents cmb_cliente_relacionado As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_cliente_relacionado As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents bt_importar As System.Windows.Forms.Button
    Friend WithEvents txt_ponto_referencia As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents cmb_status_cliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Each listed key calls exactly one action, and any other key does nothing here. F4 shows the
    ''' default instance of frm_pesq_cliente_cadastro as an MDI child of frm_menu, so repeated
    ''' presses reuse that single instance.
    ''' </summary>
    Private Sub frm_cad_cliente_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then

            frm_pesq_cliente_cadastro.MdiParent = frm_menu
            frm_pesq_cliente_cadastro.Show()

        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.F6 Then
            Imprimir_Ficha_cliente()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_cliente_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        ' Setting Handled swallows the Enter character, and the simulated Tab moves focus to the
        ' next control in tab order. Enter therefore steps through fields instead of reaching the
        ' focused control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    ''' <summary>
    ''' limpar_form runs before any list is filled. Atualizar_Pais runs only after Carregar_Pais and
    ''' the other loaders have populated their combos.
    ''' </summary>
    Private Sub frm_cad_cliente_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        limpar_form()
        Carregar_Pais()
        Carregar_Condicao_Pagamento()
        Carregar_Forma_Pagamento()
        Carregar_Transportadora()
        Carregar_Condominio()
        Carregar_Cliente_Relacionado()
        Atualizar_Pais()

        ' Only the exact value "obp" disables bt_salvar. Any other value leaves the button in
        ' whatever state it already had.
        If vConexao_Ativa = "obp" Then
            bt_salvar.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' The list is ordered by razao_social, and those same strings are later matched exactly by
    ''' cmb_cliente_relacionado_LostFocus. Items are appended to whatever the combo already holds.
    ''' </summary>
    Private Sub Carregar_Cliente_Relacionado()

        TB = New Recordset
        ' A client-side cursor makes RecordCount return the real row count. With an empty table
        ' the guard skips the loop and the combo is left unchanged.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_cliente_relacionado.Items.Add(TB("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        ' The recordset must be closed here because the next loader reassigns the same TB field.
        TB.Close()


    End Sub
    Private Sub cmb_cliente_relacionado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cliente_relacionado.LostFocus

        ' The code field is cleared first. An empty box skips the lookup and leaves it empty.
        txt_id_cliente_relacionado.Text = ""
        If cmb_cliente_relacionado.Text <> "" Then

            Dim cmd As New Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from cliente where razao_social = ?"
            ' The parameter's size is the text's length, so "Silva" gives a 5-character adVarChar
            ' value. The name is bound to the ? placeholder rather than concatenated, so a quote
            ' inside a name stays part of the value and does not change the SQL.
            cmd.Parameters.Append(cmd.CreateParameter("razao_social", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, cmb_cliente_relacionado.Text.Length, cmb_cliente_relacionado.Text))

            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                ' If several customers share this name, the first row's id_cliente is used. If
                ' none match, the code field stays empty.
                txt_id_cliente_relacionado.Text = TB("id_cliente").Value

            End If
            TB.Close()

        End If

    End Sub


    ''' <summary>
    ''' Fills cmb_transportadora with carrier names sorted by razao_social_transportadora, using the
    ''' same read-and-close pattern on TB as the customer loader.
    ''' </summary>
    Private Sub Carregar_Transportadora()

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from transportadora order by razao_social_transportadora", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_transportadora.Items.Add(TB("razao_social_transportadora").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' This query has no ORDER BY, so descriptions appear in whatever order the database returns
    ''' them.
    ''' </summary>
    Private Sub Carregar_Forma_Pagamento()

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_forma_pagamento_cobranca.Items.Add(TB("descricao_fp").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Resolves the condominium name to its code, the same way the customer lookup does. Unlike
    ''' that lookup, txt_id_condominio is not cleared first. An empty box, or a name with no
    ''' matching row, therefore keeps the code from the previous selection.
    ''' </summary>
    Private Sub cmb_condominio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_condominio.LostFocus

        If cmb_condominio.Text <> "" Then

            Dim cmd As New Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from condominio where nome_condominio = ?"
            cmd.Parameters.Append(cmd.CreateParameter("nome_condominio", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, cmb_condominio.Text.Length, cmb_condominio.Text))

            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                ' The code is taken from the ind_codigo column. If several rows share the name,
                ' the client cursor sits on the first row returned, so that row's code wins.
                txt_id_condominio.Text = TB("ind_codigo").Value

            End If
            ' TB is closed on both the match and no-match paths, so the next method that reassigns
            ' it starts from a closed recordset.
            TB.Close()

        End If

    End Sub
End Class
