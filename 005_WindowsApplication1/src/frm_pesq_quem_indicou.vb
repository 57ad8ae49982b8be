' On load, lists in dbg_pesquisa the controle_indicador rows whose id_cliente_2 equals the text of
' lbl_id_indicador, showing the sale date, id_cliente_1 and razao_social_1. The label is read only
' during Load, so a caller must set lbl_id_indicador before the form is shown, or the filter uses
' whatever text the label holds at that moment. The TB recordset is opened and closed inside the
' handler, and bt_sair only closes the form.
Imports ADODB
Public Class frm_pesq_quem_indicou

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_quem_indicou_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing first keeps the grid to the rows of this query alone.
        dbg_pesquisa.Rows.Clear()

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        Dim cmd As New Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from controle_indicador where id_cliente_2 = ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_cliente_2", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, Me.lbl_id_indicador.Text))
        TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' With no matching row the loop is skipped, the grid stays empty and TB is still closed.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF
                With dbg_pesquisa
                    Dim row As New DataGridViewRow
                    row.CreateCells(dbg_pesquisa)
                    ' The date is written with two-digit day and month and a four-digit year, in
                    ' that order, separated by slashes.
                    row.Cells(0).Value = Format(TB.Fields("data_venda_1").Value, "dd/MM/yyyy")
                    row.Cells(1).Value = TB.Fields("id_cliente_1").Value
                    row.Cells(2).Value = TB.Fields("razao_social_1").Value
                    .Rows.Add(row)
                End With
                TB.MoveNext()
            Loop

        End If
        TB.Close()

    End Sub

End Class
