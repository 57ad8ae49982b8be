' Customer registration form: function keys F2 to F6 and Escape run save, delete, search, clear,
' print and close, and Enter moves focus like Tab. On load it clears the form and fills combo
' boxes from database tables through the shared connection Conexao and the shared recordset TB.
' Each loader assigns a fresh recordset to TB, copies one column into a combo box and closes TB
' before the next query opens it.
Imports ADODB
Imports System.Drawing.Text
Imports System.Math
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class frm_cad_cliente
    Inherits System.Windows.Forms.Form

    Private Sub frm_cad_cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            ' The search form opens as an MDI child of frm_menu rather than as a separate
            ' top-level window.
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

    Private Sub frm_cad_cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking the key as handled drops the Enter character, so only the Tab sent next
            ' takes effect and focus moves to the next control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_cliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        limpar_form()
        Carregar_Pais()
        Carregar_Condicao_Pagamento()
        Carregar_Forma_Pagamento()
        Carregar_Transportadora()
        Carregar_Condominio()
        Carregar_Cliente_Relacionado()
        Atualizar_Pais()
        ' Saving through the button is turned off when the active connection is "obp"; the F2
        ' shortcut calls Rotina_Salvar directly.
        If vConexao_Ativa = "obp" Then
            bt_salvar.Enabled = False
        End If
    End Sub
    Private Sub Carregar_Cliente_Relacionado()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' A client-side cursor makes RecordCount exact; an empty table leaves the combo unchanged.
        ' Items are appended without clearing, so running a loader twice lists every name twice.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_cliente_relacionado.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_cliente_relacionado_LostFocus(sender As Object, e As EventArgs) Handles cmb_cliente_relacionado.LostFocus
        If cmb_cliente_relacionado.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' Backslashes and single quotes are doubled before the name goes into the SQL text, so
            ' O'Brien becomes 'O''Brien'.
            TB.Open("Select * from cliente where razao_social = '" & cmb_cliente_relacionado.Text.Replace("\", "\\").Replace("'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' With no match, the related-customer id keeps its previous value; with several
            ' customers of the same name, the first row's id is used.
            If TB.RecordCount > 0 Then
                txt_id_cliente_relacionado.Text = TB.Fields("id_cliente").Value
            End If
            TB.Close()
        End If
    End Sub
    Private Sub Carregar_Transportadora()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from transportadora order by razao_social_transportadora", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_transportadora.Items.Add(TB.Fields("razao_social_transportadora").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Forma_Pagamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' With no ORDER BY, the payment methods appear in whatever order the database returns
        ' them.
        TB.Open("Select * from forma_pagamento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_forma_pagamento_cobranca.Items.Add(TB.Fields("descricao_fp").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
End Class
