''' <summary>
''' Lists every row of the financeira table in a grid so the user can pick one. On load, Label1 is
''' cleared, then set from the shared vPesquisa2, then the grid is filled through the shared
''' recordset TB and connection Conexao. Escape closes the form, and Enter is turned into Tab.
''' Double-clicking a row copies its code into frm_cad_financeira's txt_codigo field, focuses that
''' field and closes this form.
''' </summary>
Public Class frm_pesq_financeira

 
    Private Sub frm_pesq_financeira_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_financeira_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is marked handled and replaced by a Tab keystroke, so it moves focus onward
        ' instead of acting as Enter.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_financeira_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Rotina_Limpar()
        dbg_financeira.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Label1.Text = vPesquisa2
        Call Carregar_Grid()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Carregar_Grid()
        ' Clearing first keeps a reload from appending duplicate rows.
        dbg_financeira.Rows.Clear()
        TB = New ADODB.Recordset
        ' The client-side cursor is what lets RecordCount below report the real row count.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from financeira", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim ROW As New DataGridViewRow
                ' Cells follow the grid's column order, so columns 0 to 2 must be codigo, nome and
                ' taxa.
                ROW.CreateCells(dbg_financeira)
                ROW.Cells(0).Value = TB.Fields("codigo").Value
                ROW.Cells(1).Value = TB.Fields("nome").Value
                ROW.Cells(2).Value = TB.Fields("taxa").Value
                dbg_financeira.Rows.Add(ROW)
                TB.MoveNext()
            Loop
        End If
    End Sub

    Private Sub Rotina_Limpar()
        Label1.Text = ""
    End Sub


    Private Sub dbg_financeira_DoubleClick(sender As Object, e As EventArgs) Handles dbg_financeira.DoubleClick
        ' Column 0 of the current row holds codigo, which is kept in the shared vPesquisa0 before
        ' being copied to the other form.
        vPesquisa0 = dbg_financeira.Item(0, dbg_financeira.CurrentRow.Index).Value()
        frm_cad_financeira.txt_codigo.Text = vPesquisa0
        frm_cad_financeira.txt_codigo.Focus()
        Me.Close()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
