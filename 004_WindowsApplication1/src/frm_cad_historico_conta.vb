' Keeps rows of the historico_conta table (a six-digit zero-padded id, a description and a d_c
' debit/credit value) in step with the form's fields through ADODB commands on the shared
' connection Conexao. Leaving the id box pads the id and loads the matching row through the shared
' recordset TB. Saving inserts under the next id when the id box is blank and updates otherwise,
' and deleting removes the row with the typed id. Each statement that carries typed values gets
' them as parameters from Criar_Comando. A blank id box is what makes the next save an insert, so
' clearing and failure paths reset it.
Imports ADODB

Public Class frm_cad_historico_conta

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click

        Call Rotina_Limpar()
        txt_id_historico.Focus()
    End Sub

    Private Sub Rotina_Limpar()
        ' Blanking the id switches the next Rotina_Salvar from update to insert.
        txt_id_historico.Text = ""
        txt_descricao_historico.Text = ""
        cmb_dc.Text = ""
        txt_id_historico.Focus()

    End Sub
    ''' <summary>
    ''' F2 saves, F3 deletes, F4 opens the search form, F5 clears and Esc closes the form, mirroring
    ''' the buttons.
    ''' </summary>
    Private Sub frm_cad_historico_conta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            ' The search form opens as a child of the frm_menu MDI window, the same way the search
            ' button opens it.
            frm_pesq_conta_historico.MdiParent = frm_menu
            frm_pesq_conta_historico.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_historico_conta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and turned into Tab, so Enter walks through the fields, and leaving
        ' the id box this way runs its lookup.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_historico_conta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Atualizar_Form()
        ' Called only after TB is positioned on a row, before TB is closed.
        txt_id_historico.Text = TB.Fields("id_historico_conta").Value
        txt_descricao_historico.Text = TB.Fields("descricao_historico").Value
        cmb_dc.Text = TB.Fields("d_c").Value

    End Sub

    ''' <summary>
    ''' Each value becomes one positional parameter in order, matching the "?" marks in texto left
    ''' to right.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            ' The size is the value's length but at least 1, so an empty string still gets a
            ' positive size for its adVarChar parameter.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function


    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click

        Call Rotina_Excluir()

    End Sub

    Private Sub Rotina_Excluir()


        'Verifica um registro foi selecionado para ser exluido
        If txt_id_historico.Text <> "" Then
            Dim afetados As Object = Nothing
            ' The id is padded the same way as on lookup, so a typed "12" matches the stored
            ' "000012". Execute writes the count of deleted rows into afetados.
            Criar_Comando("delete from historico_conta where id_historico_conta = ?", txt_id_historico.Text.PadLeft(6, "0")).Execute(afetados)
            ' Zero rows affected means no row had that id.
            If CInt(afetados) > 0 Then
                Call Rotina_Limpar()
                MsgBox("Registro excluído com sucesso.", MsgBoxStyle.Information, "Informação.")
            Else
                ' Cleared first: the message box takes the focus, and the code box's lookup would repeat the message.
                txt_id_historico.Text = ""
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            End If
            txt_id_historico.Focus()
        Else
            'Se não houver registro exibe mensagem abaixo
            MsgBox("Escolha um registro para excluir.", MsgBoxStyle.Information, "Informação.")
            txt_id_historico.Focus()
        End If

    End Sub

    Private Sub txt_id_historico_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_historico.LostFocus


        'Se digita algum id então busca na tabela para verificar se já existe e exibe o registro ou
        'avisa que não foi encontrado
        If txt_id_historico.Text <> "" Then
            ' Example: "7" becomes "000007", the form the ids are saved in.
            txt_id_historico.Text = txt_id_historico.Text.PadLeft(6, "0")

            'Chamando o módulo de declaração de conexão e passando a string de consulta
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The client-side cursor gives a usable RecordCount for the test below.
            TB.Open(Criar_Comando("Select * from historico_conta where id_historico_conta = ?", txt_id_historico.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            'Se o registro já estiver cadastrado ele exibe o registro nos campos
            If TB.RecordCount > 0 Then

                TB.MoveFirst()
                Call Atualizar_Form()
            Else
                'EXIBE A MENSAGEM DE REGISTRO NÃO ENCONTRADO, POSICIONA NO CAMPO ID NOVAMENTE E LIMPA O ID
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")

                ' Focus returns to the id box, and its text is emptied so the next save inserts a
                ' new row.
                txt_id_historico.Focus()
                txt_id_historico.Text = ""
            End If
            ' The field values are already copied to the form, so the recordset is closed here.
            TB.Close()

        End If

    End Sub

    Private Sub txt_id_historico_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_historico.TextChanged

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        Call Rotina_Salvar()
    End Sub

    Private Sub Rotina_Salvar()
        'TESTA SE A DESCRIÇÃO FICOU EM BRANCO
        If txt_descricao_historico.Text = "" Then
            MsgBox("Informe a descrição do histórico.", MsgBoxStyle.Information, "Informação.")
            txt_descricao_historico.Focus()
            Exit Sub
        End If

        If cmb_dc.Text = "" Then
            MsgBox("Informe se a conta é Debito ou Crédito.", MsgBoxStyle.Information, "Infomação.")
            cmb_dc.Focus()
            Exit Sub
        End If
        'CASO SEJA UM CADASTRO NOVO , ENTÃO ELA PRECISA BUSCAR O PROXIMO CODIGO
        If txt_id_historico.Text = "" Then


            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Ordering by the zero-padded id puts the highest id last, because equal-length digit
            ' strings sort like numbers.
            TB.Open("Select * from historico_conta order by id_historico_conta", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveLast()
                ' Example: if the last id is "000041", adding 1 gives 42, which the next line pads
                ' to "000042".
                txt_id_historico.Text = TB.Fields("id_historico_conta").Value + 1
                txt_id_historico.Text = txt_id_historico.Text.PadLeft(6, "0")

            Else
                ' An empty table starts numbering at "000001".
                txt_id_historico.Text = "000001"
            End If
            sql = "insert into historico_conta (id_historico_conta,descricao_historico,d_c) values (?, ?, ?)"
            ' The values go in as id, description, d_c, the same order as the column list.
            Criar_Comando(sql, txt_id_historico.Text, txt_descricao_historico.Text, cmb_dc.Text).Execute()
            ' Rotina_Limpar blanks the id after the insert, so saving again does not reuse the id
            ' just created.
            TB.Close()
            Call Rotina_Limpar()

        Else
            'CASO NÃO SEJA UM REGISTRO NOVO, ENTÃO  ELA ESTÁ ALTERANDO UM REGISTRO EXISTENTE
            sql = "update historico_conta set descricao_historico = ?, " & _
                  "d_c = ? where id_historico_conta = ?"
            Dim afetados As Object = Nothing
            ' The parameter order follows the "?" marks: description, d_c, then the padded id for
            ' the where clause.
            Criar_Comando(sql, txt_descricao_historico.Text, cmb_dc.Text, txt_id_historico.Text.PadLeft(6, "0")).Execute(afetados)
            ' No affected row means the id was deleted or never saved.
            If CInt(afetados) > 0 Then
                Call Rotina_Limpar()
            Else
                ' Cleared before the message box for the same reason as in Rotina_Excluir, and so
                ' the next save inserts.
                txt_id_historico.Text = ""
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                txt_id_historico.Focus()
            End If


        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click

        frm_pesq_conta_historico.MdiParent = frm_menu
        frm_pesq_conta_historico.Show()

    End Sub

    Private Sub txt_descricao_historico_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_descricao_historico.LostFocus
        ' Descriptions are stored in upper case, since this runs before any save that moves focus
        ' away.
        txt_descricao_historico.Text = txt_descricao_historico.Text.ToUpper()
    End Sub

End Class
