''' <summary>
''' Lists every accounting account and returns the chosen code to the account registration form. On
''' load it sets fixed widths for the four grid columns and gray alternate rows, then fills the grid
''' from conta_contabil with account code, description, history code and history description. Escape
''' or the exit button closes the form, and Enter is swallowed and sent as Tab to move between
''' fields. A double-click on a data row, with header clicks ignored by the negative row index
''' check, copies the code from column 0 into frm_cad_conta_contabil's code box through its default
''' instance, focuses that box and closes.
''' </summary>
Public Class frm_pesq_conta_contabil

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_conta_contabil_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_conta_contabil_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_conta_contabil_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.dbg_conta_contabil.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Me.dbg_conta_contabil.Columns(0).Width = 100
        Me.dbg_conta_contabil.Columns(1).Width = 238
        Me.dbg_conta_contabil.Columns(2).Width = 100
        Me.dbg_conta_contabil.Columns(3).Width = 258
        Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()
        Dim row As DataGridViewRow

        Me.dbg_conta_contabil.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                row = New DataGridViewRow

                row.CreateCells(Me.dbg_conta_contabil)
                row.Cells(0).Value = TB.Fields("id_conta_contabil").Value
                row.Cells(1).Value = TB.Fields("descricao_conta_contabil").Value
                row.Cells(2).Value = TB.Fields("id_historico_conta").Value
                row.Cells(3).Value = TB.Fields("descricao_historico_conta").Value
                Me.dbg_conta_contabil.Rows.Add(row)
                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    Private Sub dbg_conta_contabil_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_conta_contabil.CellContentDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        vPesquisa0 = Me.dbg_conta_contabil(0, e.RowIndex).Value
        frm_cad_conta_contabil.txt_id_conta_contabil.Text = vPesquisa0
        frm_cad_conta_contabil.txt_id_conta_contabil.Focus()
        Me.Close()
    End Sub

End Class
