' Lists the variable-commission ranges of the company whose key is in frm_cad_empresa.txt_empresa,
' showing code, start value, end value and percentage. Double-clicking a row hands its code to
' frm_cad_comissao_variavel through vPesquisa0, asks that form to refresh, and closes this one.
Imports System.Drawing.Color
Public Class frm_pesq_comissao_variavel

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_comissao_variavel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()

        dbg_pesquisa.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient


        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = mod_abrir_mysql.Conexao
        cmd.CommandText = "Select * from comissao_variavel where id_empresa = ?"
        ' The filter comes from the company form's text box, so that form's default instance must
        ' hold the key before this form loads.
        cmd.Parameters.Append(cmd.CreateParameter("id_empresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, frm_cad_empresa.txt_empresa.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim row As New DataGridViewRow
                row.CreateCells(dbg_pesquisa)
                row.Cells(0).Value = TB.Fields("id_codigo").Value
                ' Each amount is shown with two decimals, so 12.5 becomes "12.50"; Format returns
                ' text, so these cells hold strings.
                row.Cells(1).Value = Format(TB.Fields("valor_inicial").Value, "0.00")
                row.Cells(2).Value = Format(TB.Fields("valor_final").Value, "0.00")
                row.Cells(3).Value = Format(TB.Fields("percentual").Value, "0.00")
                dbg_pesquisa.Rows.Add(row)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub dbg_pesquisa_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentDoubleClick

        ' Column 0 holds id_codigo; vPesquisa0 is set before the refresh call so the code is in
        ' place when it runs.
        vPesquisa0 = CStr(dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value)
        frm_cad_comissao_variavel.Atualizar_Comissao_Variavel()
        frm_cad_comissao_variavel.MdiParent = frm_menu
        Me.Close()
    End Sub

End Class
