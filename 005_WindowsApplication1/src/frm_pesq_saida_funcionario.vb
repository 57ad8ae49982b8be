' Searches unpaid employee outflow records (saida_funcionario rows with pago = 'Nao') and lets the
' user pick one to load into frm_cad_saida_funcionario. Leaving the user id box or clicking search
' runs Efetuar_Pesquisa. It looks the user up and then opens TBPesq: a "Gerente" gets every unpaid
' row ordered by user id, and anyone else gets only their own rows. Atualizar_Grid_Pesquisa copies
' TBPesq into the grid. Clicking a cell stores that row's id_interno in vPesquisa0, and
' Pesquisar_Saida copies the record into the registration form before this form closes.
Imports System.Data.SqlClient

Public Class frm_pesq_saida_funcionario
    ''' <summary>
    ''' Doubles each backslash and single quote, so a value such as O'Neil becomes O''Neil and stays
    ''' inside the quoted SQL literal it is concatenated into.
    ''' </summary>
    Private Function Texto_Sql(ByVal Valor As String) As String
        Return Replace(Replace(Valor, "\", "\\"), "'", "''")
    End Function

    Private Sub txt_id_usuario_LostFocus(sender As Object, e As EventArgs) Handles txt_id_usuario.LostFocus
        If txt_id_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario where id_usuario = '" & Texto_Sql(txt_id_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_nome.Text = TB.Fields("nome").Value
                ' TB must be closed before Efetuar_Pesquisa, which assigns a new recordset to the
                ' same TB and queries the user again.
                TB.Close()
                Efetuar_Pesquisa()
            Else
                TB.Close()
                ' Focus goes back to the id box so the user can correct the id.
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                txt_id_usuario.Focus()
            End If
        End If
    End Sub

    Private Sub txt_id_usuario_TextChanged(sender As Object, e As EventArgs) Handles txt_id_usuario.TextChanged
    End Sub

    Private Sub bt_pesquisa_Click(sender As Object, e As EventArgs) Handles bt_pesquisa.Click
        Efetuar_Pesquisa()
    End Sub

    Private Sub Efetuar_Pesquisa()
        If txt_id_usuario.Text <> "" Then
            ' The grid is cleared first, so results from an earlier search disappear even when
            ' this user is not found.
            dbg_pesquisa.Rows.Clear()

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario where id_usuario = '" & Texto_Sql(txt_id_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_nome.Text = TB.Fields("nome").Value

                ' Only the exact text "Gerente" widens the search to all users' unpaid rows; any
                ' other cargo limits it to the typed id.
                If TB.Fields("cargo").Value = "Gerente" Then
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq.Open("select * from saida_funcionario where pago = '" & "Nao" & "' order by id_usuario", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        Atualizar_Grid_Pesquisa()
                    End If
                    TBPesq.Close()
                Else
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq.Open("select * from saida_funcionario where pago = '" & "Nao" & "' and id_usuario = '" & Texto_Sql(txt_id_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        Atualizar_Grid_Pesquisa()
                    End If
                    TBPesq.Close()
                End If
            End If
            ' If the user does not exist, TB is closed without any message and the grid stays
            ' empty.
            TB.Close()
        End If
    End Sub

    Private Sub Atualizar_Grid_Pesquisa()
        Dim NewRow As DataGridViewRow

        ' Callers open TBPesq and check RecordCount > 0, so the loop starts at the first record.
        ' It leaves the cursor at EOF, and the caller then closes the recordset.
        While Not TBPesq.EOF
            NewRow = New DataGridViewRow
            NewRow.CreateCells(Me.dbg_pesquisa)

            ' Column 0 must hold id_interno, because the click handler reads the selected record's
            ' key back from this column.
            NewRow.Cells(0).Value = TBPesq.Fields("id_interno").Value
            NewRow.Cells(1).Value = Format(TBPesq.Fields("data_emissao").Value, "dd/MM/yyyy")
            NewRow.Cells(2).Value = TBPesq.Fields("id_atendimento").Value
            NewRow.Cells(3).Value = TBPesq.Fields("id_venda").Value
            NewRow.Cells(4).Value = TBPesq.Fields("id_usuario").Value
            ' The value is shown with two decimals, e.g. 12.5 becomes 12.50, using the current
            ' culture's decimal separator.
            NewRow.Cells(5).Value = Format(TBPesq.Fields("valor").Value, "#0.00")
            NewRow.Cells(6).Value = TBPesq.Fields("comentario").Value
            NewRow.Cells(7).Value = TBPesq.Fields("motivo_saida").Value
            Me.dbg_pesquisa.Rows.Add(NewRow)

            TBPesq.MoveNext()
        End While
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick
        ' Any cell click uses the current row, not the clicked column. The key is passed to
        ' Pesquisar_Saida through the shared vPesquisa0.
        vPesquisa0 = dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value

        Pesquisar_Saida()
        Me.Close()
    End Sub

    Private Sub Pesquisar_Saida()
        dbg_pesquisa.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The key goes through CInt before concatenation, e.g. 17 gives where id_interno = '17'.
        TB.Open("Select * from saida_funcionario where id_interno = '" & CInt(vPesquisa0) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Fields are written straight into the default instance of frm_cad_saida_funcionario.
            ' If no row matches, that form is left unchanged.
            frm_cad_saida_funcionario.txt_id_interno.Text = TB.Fields("id_interno").Value
            frm_cad_saida_funcionario.dt_data_emissao.Value = CDate(TB.Fields("data_emissao").Value)
            frm_cad_saida_funcionario.txt_id_usuario.Text = TB.Fields("id_usuario").Value
            frm_cad_saida_funcionario.txt_nome.Text = TB.Fields("nome").Value
            frm_cad_saida_funcionario.txt_id_atendimento.Text = TB.Fields("id_atendimento").Value
            frm_cad_saida_funcionario.txt_id_venda.Text = TB.Fields("id_venda").Value
            frm_cad_saida_funcionario.txt_valor.Text = Format(TB.Fields("valor").Value, "#0.00")
            frm_cad_saida_funcionario.txt_comentario.Text = TB.Fields("comentario").Value
            frm_cad_saida_funcionario.txt_km_inicial.Text = TB.Fields("km_inicial").Value
            frm_cad_saida_funcionario.txt_km_final.Text = TB.Fields("km_final").Value
            frm_cad_saida_funcionario.cmb_tipo_saida.Text = TB.Fields("tipo_saida").Value
        End If
        TB.Close()
    End Sub

    Private Sub frm_pesq_saida_funcionario_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
