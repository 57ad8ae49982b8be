' Records follow-up milestone dates for a sale and resolves user names to their ids on the sales
' form. Two button handlers write today's date into a column of the acompanhamento row matching
' the id in txt_id_venda_pesq. They use parameterized ADODB commands over the shared Conexao.
' Three LostFocus handlers look up a typed name in usuario and copy its id_usuario into a paired
' text box, reusing the form-level TBPesq recordset. Zerando_Dados_Acompanhamento blanks the
' form-level milestone strings.
Imports ADODB
Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each milestone string is set to an empty string rather than Nothing, covering all eight
    ''' delivery, check, release, revision, order, arrival and scheduling fields.
    ''' </summary>
    Private Sub Zerando_Dados_Acompanhamento()
        vEntrega_Inicial_str = ""
        vConferencia_Medida_str = ""
        vLiberacao_Financeira_str = ""
        vRevisao_Projeto_str = ""
        vImplantacao_Pedido_str = ""
        vChegada_Mercadoria_str = ""
        vProgramacao_Entrega_str = ""
        vProgramacao_Montagem_str = ""
    End Sub

    Private Sub bt_conferencia_medida_Click(sender As Object, e As EventArgs) Handles bt_conferencia_medida.Click
        ' Only an empty box is rejected; text of spaces alone still reaches the update.
        If txt_id_venda_pesq.Text <> "" Then
            sql = "update acompanhamento set conferencia_medida_real = ? where id_venda = ?"
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = sql
            ' The date is sent as text with a four-digit year, two-digit month and two-digit day
            ' plus two dashes, so it is exactly 10 characters and fits the declared size of 10.
            cmd.Parameters.Append(cmd.CreateParameter("data", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(Now, "yyyy-MM-dd")))
            ' The size matches the typed text, so an id "123" gives size 3. Binding the id as
            ' varchar leaves any conversion to the database.
            cmd.Parameters.Append(cmd.CreateParameter("id_venda", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_id_venda_pesq.Text), txt_id_venda_pesq.Text))
            ' The success message below does not depend on how many rows matched, so an id with no
            ' acompanhamento row still reports success.
            cmd.Execute()
            MsgBox("Conferência de medida real informada.", MsgBoxStyle.Information, "Informação.")
            ' Clearing the id forces the user to enter it again before the next milestone is
            ' stamped.
            txt_id_venda_pesq.Text = ""
        Else
            MsgBox("Escolha o ID para fazer a conferência da medida real.", MsgBoxStyle.Information, "Informação")
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as the measurement check, but writes to revisao_projeto_real.
    ''' </summary>
    Private Sub bt_revisao_projeto_Click(sender As Object, e As EventArgs) Handles bt_revisao_projeto.Click
        If txt_id_venda_pesq.Text <> "" Then
            sql = "update acompanhamento set revisao_projeto_real = ? where id_venda = ?"
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = sql
            cmd.Parameters.Append(cmd.CreateParameter("data", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(Now, "yyyy-MM-dd")))
            cmd.Parameters.Append(cmd.CreateParameter("id_venda", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_id_venda_pesq.Text), txt_id_venda_pesq.Text))
            cmd.Execute()
            MsgBox("Revisão de projeto real informada.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda_pesq.Text = ""
        Else
            MsgBox("Escolha o ID para fazer a revisão do projeto real.", MsgBoxStyle.Information, "Informação")
        End If
    End Sub

    Private Sub cmb_usuario_2_LostFocus(sender As Object, e As EventArgs) Handles cmb_usuario_2.LostFocus
        ' Any failure in the lookup jumps to trata_erro, which shows a generic search error
        ' instead of raising.
        On Error GoTo trata_erro
        If cmb_usuario_2.Text <> "" Then
            TBPesq = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real row count, so the test below
            ' works. A server-side cursor could report -1.
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = mod_abrir_mysql.Conexao
            cmd.CommandText = "select * from usuario where nome = ?"
            cmd.Parameters.Append(cmd.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_usuario_2.Text), cmb_usuario_2.Text))
            TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' If several users share the name, the id from the first returned row is used.
            If TBPesq.RecordCount > 0 Then
                ' The id value is converted implicitly to text when assigned to the box.
                txt_usuario_2.Text = TBPesq.Fields("id_usuario").Value
            Else
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TBPesq.Close()
        End If
        ' The handler is switched off before Exit Sub, so the code under trata_erro runs only when
        ' an error jumps there.
        On Error GoTo 0
        Exit Sub
trata_erro:
        MsgBox("Erro de pesquisa.", MsgBoxStyle.Critical, "Erro")
    End Sub

    Private Sub cmb_usuario_3_LostFocus(sender As Object, e As EventArgs) Handles cmb_usuario_3.LostFocus
        On Error GoTo trata_erro
        If cmb_usuario_3.Text <> "" Then
            ' Same lookup as for cmb_usuario_2, but the id goes to txt_usuario_3.
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = mod_abrir_mysql.Conexao
            cmd.CommandText = "select * from usuario where nome = ?"
            cmd.Parameters.Append(cmd.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_usuario_3.Text), cmb_usuario_3.Text))
            TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                txt_usuario_3.Text = TBPesq.Fields("id_usuario").Value
            Else
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TBPesq.Close()
        End If
        On Error GoTo 0
        Exit Sub
trata_erro:
        MsgBox("Erro de pesquisa.", MsgBoxStyle.Critical, "Erro")
    End Sub

    Private Sub cmb_captador_LostFocus(sender As Object, e As EventArgs) Handles cmb_captador.LostFocus
        On Error GoTo trata_erro
        If cmb_captador.Text <> "" Then
            ' Same lookup again, filling txt_captador from the name in cmb_captador.
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = mod_abrir_mysql.Conexao
            cmd.CommandText = "select * from usuario where nome = ?"
            cmd.Parameters.Append(cmd.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_captador.Text), cmb_captador.Text))
            TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                txt_captador.Text = TBPesq.Fields("id_usuario").Value
            Else
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TBPesq.Close()
        End If
        On Error GoTo 0
        Exit Sub
trata_erro:
        MsgBox("Erro de pesquisa.", MsgBoxStyle.Critical, "Erro")
    End Sub

    ''' <summary>
    ''' These handlers are wired to their controls' events but do nothing, so changing these
    ''' selections or the id text has no effect here.
    ''' </summary>
    Private Sub cmb_fp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_fp.SelectedIndexChanged

    End Sub

    Private Sub txt_id_venda_pesq_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda_pesq.TextChanged

    End Sub

    Private Sub cmb_financeira_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_financeira.SelectedIndexChanged

    End Sub

    Private Sub cmb_cp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_cp.SelectedIndexChanged

    End Sub
End Class
