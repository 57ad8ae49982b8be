''' <summary>
''' Lists the open receivable installments in ct_rec whose due date and client code fall within the
''' ranges on screen, and lets the user mark one as paid. A search, started by the button or by F4,
''' first normalizes both client bounds to six-digit text and then calls Carregar_Grid, which
''' queries and fills dbg_cp. Clicking a row's column 7 updates that installment to Pago with the
''' chosen payment date, then reruns the same search so the row drops out of the list.
''' </summary>
Public Class frm_cad_baixa_varios_titulos_cr
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_cliente_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_cliente_inicial.LostFocus
        If txt_cliente_inicial.Text <> "" Then
            ' Padding keeps client codes at a fixed width for the range filter: "42" becomes
            ' "000042", which lies between "000000" and "999999".
            Me.txt_cliente_inicial.Text = Me.txt_cliente_inicial.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_cliente_final_LostFocus(sender As Object, e As EventArgs) Handles txt_cliente_final.LostFocus
        If txt_cliente_final.Text <> "" Then
            Me.txt_cliente_final.Text = Me.txt_cliente_final.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar()
    End Sub

    Private Sub Rotina_Pesquisar()
        ' A blank bound widens to the full six-digit range, so an empty filter covers every code.
        ' The box is rewritten so the user sees the bound actually used.
        If txt_cliente_inicial.Text = "" Then
            Me.txt_cliente_inicial.Text = "000000"
        Else
            Me.txt_cliente_inicial.Text = Me.txt_cliente_inicial.Text.PadLeft(6, "0"c)
        End If
        If txt_cliente_final.Text = "" Then
            Me.txt_cliente_final.Text = "999999"
        Else
            Me.txt_cliente_final.Text = Me.txt_cliente_final.Text.PadLeft(6, "0"c)
        End If
        Call Carregar_Grid()
    End Sub

    Private Function Parametro(cmd As ADODB.Command, valor As String) As ADODB.Parameter
        ' Every value, including dates, is sent as an input varchar sized one past its length. An
        ' empty value still gets a size of 1.
        Return cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(valor) + 1, valor)
    End Function

    Private Sub Carregar_Grid()
        ' The recordset from an earlier load is closed before it is replaced, because ADO refuses
        ' to open a recordset that is already open.
        If TB IsNot Nothing AndAlso (TB.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then TB.Close()
        TB = New ADODB.Recordset
        ' A client-side cursor gives a real RecordCount, which the check below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        ' The placeholders bind in the order appended below: start date, end date, first client,
        ' last client.
        cmd.CommandText = "Select * from ct_rec where data_vencimento >= ? and data_vencimento <= ? and id_cliente >= ? and id_cliente <= ? and status = 'Aberto'"
        cmd.Parameters.Append(Parametro(cmd, Format(dt_data_inicial.Value, "yyyy-MM-dd")))
        cmd.Parameters.Append(Parametro(cmd, Format(dt_data_final.Value, "yyyy-MM-dd")))
        cmd.Parameters.Append(Parametro(cmd, txt_cliente_inicial.Text))
        cmd.Parameters.Append(Parametro(cmd, txt_cliente_final.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' When nothing matches, Rotina_Limpar empties the grid and also blanks both client boxes.
        ' When rows are found, only the grid is cleared before it is refilled.
        If TB.RecordCount > 0 Then
            dbg_cp.Rows.Clear()
            Do While TB.EOF = False
                ' With this in effect, a field read that fails skips only that statement, and the
                ' row is still added.
                On Error Resume Next
                Dim nova_linha As New DataGridViewRow()
                nova_linha.CreateCells(dbg_cp)
                nova_linha.Cells(0).Value = TB.Fields!id_titulo.Value
                nova_linha.Cells(1).Value = TB.Fields!id_parcela.Value
                nova_linha.Cells(2).Value = TB.Fields!id_cliente.Value
                nova_linha.Cells(3).Value = TB.Fields!razao_social.Value
                ' For example, 1234.5 is shown as "1234.50".
                nova_linha.Cells(4).Value = Format(TB.Fields!valor_total.Value, "####0.00")
                nova_linha.Cells(5).Value = Format(TB.Fields!data_vencimento.Value, "dd/MM/yyyy")
                nova_linha.Cells(6).Value = TB.Fields!status.Value
                ' Column 7 stays empty because it is the click target for marking a row paid.
                ' Column 8 keeps id_empresa, which the update uses as part of the key.
                nova_linha.Cells(8).Value = TB.Fields!id_empresa.Value
                dbg_cp.Rows.Add(nova_linha)
                TB.MoveNext()
            Loop
        Else
            Call Rotina_Limpar()
        End If
        TB.Close()
    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cr_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If (e.KeyCode = Keys.F4) Then
            Call Rotina_Pesquisar()
        ElseIf (e.KeyCode = Keys.F5) Then
            Call Rotina_Limpar()
        ElseIf (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter moves focus to the next control, as Tab would. Setting Handled stops the key's
        ' default handling.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_cp.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_cp.Columns(0).Width = 80
        dbg_cp.Columns(1).Width = 50
        dbg_cp.Columns(2).Width = 75
        dbg_cp.Columns(3).Width = 355
        dbg_cp.Columns(4).Width = 80
        dbg_cp.Columns(5).Width = 100
        dbg_cp.Columns(6).Width = 60
        dbg_cp.Columns(7).Width = 75
    End Sub

    Private Sub dbg_cp_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_cp.CellClick
        ' Header clicks give row -1. Only the Baixa cell (column 7) of a data row marks the
        ' title paid.
        If e.RowIndex < 0 OrElse dbg_cp.CurrentRow Is Nothing Then Exit Sub
        If e.ColumnIndex <> 7 Then Exit Sub
        ' The update key comes from the grid row: title, installment, and the company held in
        ' column 8.
        vPesquisa0 = dbg_cp.CurrentRow.Cells(0).Value
        vPesquisa1 = dbg_cp.CurrentRow.Cells(1).Value
        vPesquisa2 = dbg_cp.CurrentRow.Cells(8).Value
        sql = "update ct_rec set status = 'Pago', data_pagamento = ? where id_titulo = ? and id_parcela = ? and id_empresa = ?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        cmd.Parameters.Append(Parametro(cmd, Format(dt_data_pagamento.Value, "yyyy-MM-dd")))
        cmd.Parameters.Append(Parametro(cmd, vPesquisa0))
        cmd.Parameters.Append(Parametro(cmd, vPesquisa1))
        cmd.Parameters.Append(Parametro(cmd, vPesquisa2))
        cmd.Execute()
        ' The search is rerun so the paid installment, no longer Aberto, disappears from the list.
        Call Rotina_Pesquisar()

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    Private Sub Rotina_Limpar()
        txt_cliente_inicial.Text = ""
        txt_cliente_final.Text = ""
        dbg_cp.Rows.Clear()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Both buttons open the same client lookup form as an MDI child of frm_menu.
        frm_pesq_cliente_cadastro.MdiParent = frm_menu
        frm_pesq_cliente_cadastro.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        frm_pesq_cliente_cadastro.MdiParent = frm_menu
        frm_pesq_cliente_cadastro.Show()
    End Sub

    Private Sub dbg_cp_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_cp.CellContentClick

    End Sub
End Class
