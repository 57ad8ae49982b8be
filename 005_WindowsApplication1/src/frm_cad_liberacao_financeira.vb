' Marks one sale as financially released. On leaving the sale id box, the sale is looked up and
' its client, total, payment method and payment condition are shown. If the sale belongs to a
' company other than the menu's, or is already released, the form shows a message and clears
' instead. Saving (F2 or the button) writes today's date into acompanhamento and sets
' venda_a.cheque_pre_recebido to 'Sim', then clears the form. Every lookup reuses the TB recordset
' on Conexao, replacing it and closing it before returning.
Imports ADODB
Public Class frm_cad_liberacao_financeira

    ''' <summary>
    ''' F2 saves, F6 clears the fields and Escape closes the form.
    ''' </summary>
    Private Sub frm_cad_liberacao_financeira_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F6 Then
            Call Limpar_Form_Liberacao_Financeira()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Values bind to the ? placeholders by position, each as a varchar input sized to its length,
    ''' so "000000123" gets size 9. Math.Max keeps an empty value at size 1.
    ''' </summary>
    Private Function Criar_Comando(texto_sql As String, ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto_sql
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' The acompanhamento update runs before the venda_a update. The date goes into the SQL as a
    ''' yyyy-MM-dd literal, while the ids are bound as parameters.
    ''' </summary>
    Private Sub Rotina_Salvar()

        If txt_id_venda.Text <> "" Then
            ' Left-padding to nine characters turns "123" into "000000123", the same form
            ' Pesquisar_Venda uses.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
            sql = "update acompanhamento set liberacao_financeira_real = '" & Format(Now, "yyyy-MM-dd") & "' where id_venda = ? and id_empresa = ?"
            ' The company is the one chosen in the menu; this form's own company boxes are hidden.
            Criar_Comando(sql, txt_id_venda.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()

            sql = "update venda_a set cheque_pre_recebido = 'Sim' where id_venda = ?  and id_empresa = ?"
            Criar_Comando(sql, txt_id_venda.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()

            Call Limpar_Form_Liberacao_Financeira()
        Else
            ' With an empty id nothing is written.
            MsgBox("Escolha o ID para fazer a conferência da medida real.", MsgBoxStyle.Information, "Informação")
        End If

    End Sub

    Private Sub frm_cad_liberacao_financeira_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter moves to the next control like Tab. Setting Handled keeps the Enter character from
        ' reaching the focused control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_liberacao_financeira_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The fields are cleared before the combo is filled, so it starts with no company text.
        Call Limpar_Form_Liberacao_Financeira()
        Call Carregar_Empresa()
    End Sub

    ''' <summary>
    ''' Only text is reset; the combo keeps its loaded items. "0,00" uses a comma as the decimal
    ''' separator.
    ''' </summary>
    Private Sub Limpar_Form_Liberacao_Financeira()
        txt_id_venda.Text = ""
        txt_cliente.Text = ""
        txt_valor.Text = "0,00"
        txt_forma_pagamento.Text = ""
        txt_condicao_pagamento.Text = ""
        TXT_ID_EMPRESA.Text = ""
        CMB_RAZAO_EMPRESA.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the combo with every company name, sorted. Items.Add appends, so a second call would
    ''' list each name twice.
    ''' </summary>
    Private Sub Carregar_Empresa()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The client-side cursor makes RecordCount an actual count, so an empty table skips the
        ' loop.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                CMB_RAZAO_EMPRESA.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Limpar_Form_Liberacao_Financeira()
        txt_id_venda.Focus()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Leaving the combo puts the company id into TXT_ID_EMPRESA, then repeats the sale lookup,
    ''' which compares against the menu's company instead.
    ''' </summary>
    Private Sub CMB_RAZAO_EMPRESA_LostFocus(sender As Object, e As EventArgs) Handles CMB_RAZAO_EMPRESA.LostFocus
        Call Pesquisar_Empresa()
        Call Pesquisar_Venda()
    End Sub

    Private Sub Pesquisar_Venda()
        If txt_id_venda.Text <> "" Then
            ' Padding here gives the lookup the same nine-character id that the save will use.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")

            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' This lookup filters by sale id only; a sale of another company than the menu's,
            ' which the updates in Rotina_Salvar would not reach, counts as not found below.
            TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' An already released sale only shows a message and clears the form, so a save
                ' cannot overwrite its release date.
                If TB.Fields("id_empresa").Value <> frm_menu.TXT_ID_EMPRESA.Text Then
                    MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                    Call Limpar_Form_Liberacao_Financeira()
                ElseIf TB.Fields("cheque_pre_recebido").Value = "Sim" Then
                    MsgBox("Liberação financeira já efetuada.", MsgBoxStyle.Information, "Informação.")
                    Call Limpar_Form_Liberacao_Financeira()
                Else
                    txt_cliente.Text = TB.Fields("id_cliente").Value & " - " & TB.Fields("razao_social").Value
                    ' "##0.00" keeps two decimals, so 1234.5 shows as 1234.50 with the current
                    ' culture's separator.
                    txt_valor.Text = Format(TB.Fields("total_geral").Value, "##0.00")

                    txt_forma_pagamento.Text = TB.Fields("id_fp").Value & " - " & TB.Fields("descricao_fp").Value
                    txt_condicao_pagamento.Text = TB.Fields("id_cp").Value & " - " & TB.Fields("descricao_cp").Value
                End If
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                Call Limpar_Form_Liberacao_Financeira()
            End If
            ' TB is closed on every branch once the id is non-empty.
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' An empty company name skips the lookup and leaves TXT_ID_EMPRESA unchanged.
    ''' </summary>
    Private Sub Pesquisar_Empresa()
        If CMB_RAZAO_EMPRESA.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from empresa where razao_social = ?", CMB_RAZAO_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                ' When names repeat, the first matching row supplies the id.
                TXT_ID_EMPRESA.Text = TB.Fields("id_empresa").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub CMB_RAZAO_EMPRESA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_RAZAO_EMPRESA.SelectedIndexChanged

    End Sub

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus
        ' Every time the id box loses focus, the sale is looked up again; an empty id does
        ' nothing.
        Call Pesquisar_Venda()
    End Sub

    Private Sub txt_id_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda.TextChanged

    End Sub

    Private Sub TXT_ID_EMPRESA_TextChanged(sender As Object, e As EventArgs) Handles TXT_ID_EMPRESA.TextChanged

    End Sub
End Class
