''' <summary>
''' Edits rows of the rma table. On load the form clears its fields and fills the product and
''' supplier combo boxes. Leaving either combo looks up the typed name and writes its id into
''' txt_produto or txt_fornecedor, and Rotina_Salvar requires both ids. Atualizar_Form_RMA loads the
''' row whose id_interno is in txt_id; while txt_id is set, saving only updates observacao and
''' Rotina_Baixar marks the row Resolvido. With txt_id empty, saving inserts a new row with status
''' Aberto. Typed text enters the SQL strings through Tratar_Texto_Sql, and F2 to F5 and Escape
''' repeat the buttons.
''' </summary>
Public Class frm_cad_rma
    ''' <summary>
    ''' Fills the form from the row whose id_interno equals txt_id. CInt throws if txt_id is empty
    ''' or not numeric. The number is then quoted as text, so "007" is sent as '7'. If no row
    ''' matches, every field keeps its current value.
    ''' </summary>
    Public Sub Atualizar_Form_RMA()
        TBPesq = New ADODB.Recordset

        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' relies on.
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from rma where id_interno = '" & CInt(txt_id.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            dt_data_cadastro.Value = TBPesq.Fields("data_cadastro").Value
            txt_produto.Text = TBPesq.Fields("id_produto").Value
            cmb_produto.Text = TBPesq.Fields("descricao_produto").Value
            txt_pn.Text = TBPesq.Fields("pn").Value
            txt_sn.Text = TBPesq.Fields("sn").Value
            txt_fornecedor.Text = TBPesq.Fields("id_fornecedor").Value
            cmb_fornecedor.Text = TBPesq.Fields("razao_social").Value
            txt_defeito.Text = TBPesq.Fields("defeito").Value
            txt_observacao.Text = TBPesq.Fields("observacao").Value
            ' A Resolvido row becomes read-only on this form: both buttons are disabled, and the
            ' F2/F3 keys check the same Enabled flags. Any other status re-enables them.
            If TBPesq.Fields("status").Value = "Resolvido" Then
                lbl_status_produto.Text = "Status do produto: Resolvido"
                bt_excluir.Enabled = False
                bt_salvar.Enabled = False
            Else
                lbl_status_produto.Text = ""
                bt_excluir.Enabled = True
                bt_salvar.Enabled = True
            End If

        End If
        TBPesq.Close()
    End Sub

    Private Sub frm_cad_rma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 and F3 run only while their buttons are enabled, so the keys follow the same
        ' read-only rule as the buttons. Unlike bt_excluir_Click, F3 does not clear the form after
        ' Rotina_Baixar.
        If e.KeyCode = Keys.F2 Then
            If bt_salvar.Enabled Then Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            If bt_excluir.Enabled Then Rotina_Baixar()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_rma.MdiParent = frm_menu
            frm_pesq_rma.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_rma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Turns Enter into Tab so the user moves field to field. Setting Handled stops the Enter
        ' key from being processed any further.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True : SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_rma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is cleared before the combos are filled. Rotina_Limpar clears only the combo
        ' text, not the item lists, so this order leaves the filled lists intact.
        Rotina_Limpar()
        Carregar_Produto()
        Carregar_Fornecedor()
    End Sub

    ''' <summary>
    ''' Appends every product description, sorted by descricao, to cmb_produto without clearing it
    ''' first. Calling it a second time would list each product twice.
    ''' </summary>
    Private Sub Carregar_Produto()

        TB = New ADODB.Recordset

        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_produto.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()
    End Sub

    ''' <summary>
    ''' Same pattern as Carregar_Produto, for supplier names in cmb_fornecedor.
    ''' </summary>
    Private Sub Carregar_Fornecedor()

        TB = New ADODB.Recordset

        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Clears the entry fields and txt_id and re-enables both action buttons. The date picker is
    ''' left unchanged.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_id.Text = ""
        txt_produto.Text = ""
        cmb_produto.Text = ""
        txt_pn.Text = ""
        txt_sn.Text = ""
        txt_fornecedor.Text = ""
        cmb_fornecedor.Text = ""
        txt_defeito.Text = ""
        txt_observacao.Text = ""
        dt_data_cadastro.Focus()
        ' Re-enabling here undoes the lock that Atualizar_Form_RMA applies to Resolvido rows, so a
        ' cleared form can always save a new row.
        bt_excluir.Enabled = True
        bt_salvar.Enabled = True
        lbl_status_produto.Text = "Status do produto:"
    End Sub

    ''' <summary>
    ''' Doubles backslashes and then single quotes, so O'Brien\x becomes O''Brien\\x inside a quoted
    ''' SQL literal.
    ''' </summary>
    Private Function Tratar_Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Resolves the typed description to its id only on an exact match. On no match it shows a
    ''' message and leaves txt_produto with whatever id it already held.
    ''' </summary>
    Private Sub cmb_produto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_produto.LostFocus
        If cmb_produto.Text <> "" Then
            TB = New ADODB.Recordset

            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where descricao = '" & Tratar_Texto_Sql(cmb_produto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_produto.Text = TB.Fields("id_produto").Value
            Else
                MsgBox("Produto não encontrado.", MsgBoxStyle.Information, "Informação")
            End If

            TB.Close()
        End If
    End Sub

    Private Sub cmb_produto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_produto.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' No MoveFirst is needed here: a freshly opened recordset with rows is already on its first
    ''' record.
    ''' </summary>
    Private Sub cmb_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.LostFocus
        If cmb_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset

            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from fornecedor where razao_social = '" & Tratar_Texto_Sql(cmb_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_fornecedor.Text = TB.Fields("id_fornecedor").Value
            Else
                MsgBox("Fornecedor não encontrado.", MsgBoxStyle.Information, "Informação")
            End If

            TB.Close()
        End If
    End Sub

    Private Sub cmb_fornecedor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.SelectedIndexChanged

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: product id, then supplier id, then defect. Only the first
    ''' missing value is reported, and focus moves to the control that fills it. The two ids are
    ''' filled by the combo lookups, not by typing in the id boxes.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_produto.Text = "" Then
            MsgBox("Informe o produto.", MsgBoxStyle.Information, "Informação.")
            cmb_produto.Focus()
        ElseIf txt_fornecedor.Text = "" Then
            MsgBox("Informe o fornecedor.", MsgBoxStyle.Information, "Informação.")
            cmb_fornecedor.Focus()
        ElseIf txt_defeito.Text = "" Then
            MsgBox("Informe o defeito.", MsgBoxStyle.Information, "Informação.")
            txt_defeito.Focus()
        Else
            ' An empty txt_id means a new record: all fields are inserted, the date is written as
            ' yyyy-MM-dd and the status is fixed at Aberto. An existing record gets only its
            ' observacao rewritten; product, supplier and defect stay as stored.
            If txt_id.Text = "" Then
                sql = "insert into rma(data_cadastro,id_produto,descricao_produto,pn,sn,id_fornecedor,razao_social,defeito,status,observacao) values ('" & Format(dt_data_cadastro.Value, "yyyy-MM-dd") & "', '" & Tratar_Texto_Sql(txt_produto.Text) & "','" & Tratar_Texto_Sql(cmb_produto.Text) & "','" & Tratar_Texto_Sql(txt_pn.Text) & "','" & Tratar_Texto_Sql(txt_sn.Text) & "','" & Tratar_Texto_Sql(txt_fornecedor.Text) & "','" & Tratar_Texto_Sql(cmb_fornecedor.Text) & "','" & Tratar_Texto_Sql(txt_defeito.Text) & "','" & "Aberto" & "', '" & Tratar_Texto_Sql(txt_observacao.Text) & "')"
                Conexao.Execute(sql)
            ElseIf txt_id.Text <> "" Then
                sql = "update rma set observacao = '" & Tratar_Texto_Sql(txt_observacao.Text) & "' where id_interno = '" & CInt(txt_id.Text) & "'"
                Conexao.Execute(sql)
            End If
            ' Clearing afterwards empties txt_id, so a second save inserts a new row instead of
            ' updating the same one.
            Rotina_Limpar()
            dt_data_cadastro.Focus()
        End If

    End Sub


    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Baixar()
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Marks the loaded row Resolvido and saves observacao. data_retorno takes the date currently
    ''' shown in dt_data_cadastro. With txt_id empty, nothing happens.
    ''' </summary>
    Private Sub Rotina_Baixar()
        If txt_id.Text <> "" Then
            sql = "update rma set observacao = '" & Tratar_Texto_Sql(txt_observacao.Text) & "', status = '" & "Resolvido" & "', data_retorno = '" & Format(dt_data_cadastro.Value, "yyyy-MM-dd") & "' where id_interno = '" & CInt(txt_id.Text) & "'"
            Conexao.Execute(sql)
        End If

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        ' Opens the search form, as its default instance, inside the frm_menu MDI parent. F4 does
        ' the same.
        frm_pesq_rma.MdiParent = frm_menu
        frm_pesq_rma.Show()
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub dt_data_cadastro_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dt_data_cadastro.ValueChanged

    End Sub

    Private Sub txt_produto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_produto.TextChanged

    End Sub

    Private Sub txt_pn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_pn.TextChanged

    End Sub

    Private Sub txt_sn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_sn.TextChanged

    End Sub

    Private Sub txt_fornecedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_fornecedor.TextChanged

    End Sub

    Private Sub txt_defeito_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_defeito.TextChanged

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txt_id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id.TextChanged

    End Sub

    Private Sub lbl_status_produto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_status_produto.Click

    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub txt_observacao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_observacao.TextChanged

    End Sub
End Class
