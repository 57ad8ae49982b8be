''' <summary>
''' Records the real financial release of a sale. Leaving the sale ID field pads it to nine digits
''' and fills the read-only details from venda_a through the shared Conexao connection. Saving with
''' F2 or the button writes today's date to acompanhamento and marks the sale's pre-dated cheque as
''' received in venda_a, then clears the form. Criar_Comando builds every parameterized statement
''' the form runs.
''' </summary>
Public Class frm_cad_liberacao_financeira

    Private Sub frm_cad_liberacao_financeira_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F6 Then
            Limpar_Form_Liberacao_Financeira()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Appends each value in order as a varchar input parameter, so values must follow the order of
    ''' the ? placeholders. Size is the value's length but at least 1, so "" gets size 1.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto_sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto_sql
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(valor.Length, 1), valor))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Salvar()
        If txt_id_venda.Text <> "" Then
            ' Pads again because F2 pressed inside the ID field saves before LostFocus has run, so
            ' "123" becomes "000000123" here too.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)
            sql = "update acompanhamento set liberacao_financeira_real = ? where id_venda = ?"
            ' The date is sent as text in yyyy-MM-dd form.
            Criar_Comando(sql, Format(Now(), "yyyy-MM-dd"), txt_id_venda.Text).Execute()
            sql = "update venda_a set cheque_pre_recebido = 'Sim' where id_venda = ?"
            Criar_Comando(sql, txt_id_venda.Text).Execute()
            MsgBox("Liberação financeira real informada.", vbInformation, "Informação.")
            Limpar_Form_Liberacao_Financeira()
        Else
            ' An empty ID means nothing is written to either table.
            MsgBox("Escolha o ID para fazer a conferência da medida real.", vbInformation, "Informação")
        End If


    End Sub

    Private Sub frm_cad_liberacao_financeira_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and turned into Tab, moving focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_liberacao_financeira_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Limpar_Form_Liberacao_Financeira()
    End Sub

    Private Sub Limpar_Form_Liberacao_Financeira()
        txt_id_venda.Text = ""
        txt_cliente.Text = ""
        ' The amount resets to zero written with a decimal comma.
        txt_valor.Text = "0,00"
        txt_forma_pagamento.Text = ""
        txt_condicao_pagamento.Text = ""
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Limpar_Form_Liberacao_Financeira()
    End Sub

    ''' <summary>
    ''' Loads the sale only when the field is non-empty, so tabbing through a blank ID does nothing.
    ''' </summary>
    Private Sub txt_id_venda_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount an actual count rather than -1.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_cliente.Text = TB.Fields("id_cliente").Value & " - " & TB.Fields("razao_social").Value
                ' Keeps at least one integer digit and two decimals, so 5 shows as 5.00 in the
                ' current culture's separator.
                txt_valor.Text = Format(TB.Fields("total_geral").Value, "##0.00")
                txt_forma_pagamento.Text = TB.Fields("id_fp").Value & " - " & TB.Fields("descricao_fp").Value
                txt_condicao_pagamento.Text = TB.Fields("id_cp").Value & " - " & TB.Fields("descricao_cp").Value
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                ' An unknown ID also clears the ID itself, so a later save is refused.
                Limpar_Form_Liberacao_Financeira()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

End Class
