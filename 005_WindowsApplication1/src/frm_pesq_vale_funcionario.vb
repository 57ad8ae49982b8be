' Searches employee vouchers by a range of names, the discounted flag, a discount-date range and
' the menu's current company. Load fills the status choices and both name lists from usuario. The
' grid is filled by the search button or F4. Print opens the report form as a child of the menu. A
' double-click opens the voucher's registration form with the chosen internal id. Enter acts as
' Tab to move between the filter fields.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_pesq_vale_funcionario

    Private Sub frm_pesq_vale_funcionario_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' F4 runs the same search as the search button.
        If e.KeyCode = Keys.F4 Then
            Call Carregar_Grid()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_vale_funcionario_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and replaced by Tab, so it moves focus to the next field instead of
        ' triggering a default action.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_vale_funcionario_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The defaults are "Sim" and "Nao". "Nao" is preselected, so the first search shows
        ' vouchers that have not yet been discounted.
        cmb_status.Items.AddRange(New Object() {"Sim", "Nao"})
        cmb_status.Text = "Nao"
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Both name lists receive the same names, sorted by name, so any pair of names can form
        ' the initial-to-final range.
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            cmb_usuario_inicial.Items.Add(TB.Fields("nome").Value)
            cmb_usuario_final.Items.Add(TB.Fields("nome").Value)
            TB.MoveNext()
        Loop
        TB.Close()
    End Sub

    ''' <summary>
    ''' Same filter as the report: names from initial to final, the discounted flag and the
    ''' discount date, both ends inclusive.
    ''' </summary>
    Private Sub Carregar_Grid()
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from vale_funcionario where nome >= ? and nome <= ? and vale_descontado = ? and data_para_desconto >= ? and data_para_desconto <= ? and id_empresa = ? order by nome, data_para_desconto"
        ' The values must stay in the same order as the six placeholders. Dates are sent as
        ' year-month-day text, which sorts in the same order as the dates themselves.
        For Each valor As String In New String() {cmb_usuario_inicial.Text, cmb_usuario_final.Text, cmb_status.Text, Format(dt_data_inicial.Value, "yyyy-MM-dd"), Format(dt_data_final.Value, "yyyy-MM-dd"), frm_menu.TXT_ID_EMPRESA.Text}
            ' Every value, including the company id and the dates, is bound as text. The size is
            ' at least 1, so an empty combo still gets a valid parameter.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        dbg_vale.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            ' The value is shown with two decimals, so 7.5 becomes "7.50". Column 0 holds the
            ' internal id that a double-click reads.
            dbg_vale.Rows.Add(TB.Fields("id_interno").Value, TB.Fields("nome").Value, Format(TB.Fields("data_para_desconto").Value, "dd/MM/yyyy"), Format(TB.Fields("valor").Value, "##0.00"), TB.Fields("vale_descontado").Value)
            TB.MoveNext()
        Loop
        TB.Close()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_pesquisar.Click
        Call Carregar_Grid()
    End Sub

    Private Sub bt_imprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_imprimir.Click
        frm_rel_vale_funcionario_mostra.MdiParent = frm_menu
        frm_rel_vale_funcionario_mostra.Show()
    End Sub

    Private Sub dbg_vale_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dbg_vale.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' The chosen internal id is kept in the shared vPesquisa0 as well as being written into
        ' the registration form's box.
        vPesquisa0 = dbg_vale.Item(0, e.RowIndex).Value
        frm_cad_vale_funcionario.MdiParent = frm_menu
        ' The registration form is shown under the menu before it receives the id and focus on its
        ' code box.
        frm_cad_vale_funcionario.Show()
        frm_cad_vale_funcionario.txt_id_interno.Text = vPesquisa0
        frm_cad_vale_funcionario.txt_id_interno.Focus()
        Me.Close()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
