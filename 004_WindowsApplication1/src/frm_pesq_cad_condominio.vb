''' <summary>
''' A form that looks up condominiums by name and lists each match's description with how many
''' venda_a rows carry its code. Loading fills the combo box from the condominio table, sorted by
''' name, after a blank entry. A search runs from the button or F4 and clears and refills the grid.
''' Enter moves focus as Tab does, and Escape closes the form. Both the search and the combo loader
''' reuse the TB recordset and close it before returning.
''' </summary>
Public Class frm_pesq_cad_condominio

    Private Sub frm_pesq_cad_condominio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marking the key handled stops the Enter key's default action after it has been turned
        ' into Tab.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_cad_condominio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F4 searches without the empty-name check the button makes, so a blank name simply
        ' matches no rows.
        If e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Rotina_Pesquisar()

        ' Clearing first means a failed search leaves the grid empty, but txt_id_condominio keeps
        ' the code from the previous search.
        dg_descricao.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Backslashes and single quotes are doubled so the typed name stays inside the quoted SQL
        ' literal. A client-side cursor is used so RecordCount gives a real count.
        TB.Open("Select * from condominio where nome_condominio = '" & Replace(Replace(cmb_condominio.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Dim Drow As DataGridViewRow

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Only the first matching condominium's code is kept in the box, even if several rows
            ' share the name.
            txt_id_condominio.Text = TB.Fields!ind_codigo.Value

            Do While Not TB.EOF
                ' The sale count is taken for each row's own code and written on its description
                ' row.
                vContador = 0

                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPesq.Open("Select * from venda_a where id_condominio = '" & Replace(Replace(TB.Fields!ind_codigo.Value, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' Sales are counted by walking the rows, so three matching sales leave vContador
                ' at 3, and none leave it at 0.
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    Do While Not TBPesq.EOF
                        vContador = vContador + 1
                        TBPesq.MoveNext()
                    Loop
                End If

                TBPesq.Close()

                Drow = New DataGridViewRow
                Drow.CreateCells(dg_descricao)

                Drow.Cells(0).Value = TB.Fields!descricao.Value
                Drow.Cells(1).Value = vContador
                dg_descricao.Rows.Add(Drow)


                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        If cmb_condominio.Text <> "" Then
            Rotina_Pesquisar()
        Else
            MsgBox("Selecione o condomínio.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação.")
        End If
    End Sub

    Private Sub frm_pesq_cad_condominio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Condominio()
        dg_descricao.AlternatingRowsDefaultCellStyle.BackColor = (Color.LightYellow)
        dg_descricao.Columns(0).Width = 400
        dg_descricao.Columns(1).Width = 70
    End Sub

    Private Sub Carregar_Condominio()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from condominio order by nome_condominio", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            ' A blank first item lets the combo show no choice. The list stays empty when the
            ' table has no rows.
            cmb_condominio.Items.Add("")

            Do While Not TB.EOF
                cmb_condominio.Items.Add(TB.Fields!nome_condominio.Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frm_rel_venda_condominio.Show()
    End Sub
End Class
