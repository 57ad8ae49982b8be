' Lists sales from venda_a that are flagged to get a boleto but are not yet marked as emitted, and
' lets the user mark one as emitted. Load fills the grid, then clears the selection labels.
' Clicking a row copies its sale id and client into the labels. Button1 then uses that id to
' update the sale and rebuild the list. The recordset TB and the connection Conexao are not
' declared in this class.
Imports ADODB
Public Class frm_pesq_emissao_boletos

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_emissao_boletos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Filtrar_Boletos()
        Limpar_Form()
    End Sub
    Private Sub Limpar_Form()
        lbl_cliente.Text = ""
        lbl_contrato.Text = ""
    End Sub
    Private Sub Filtrar_Boletos()
        ' Clearing first lets each call rebuild the grid from scratch, so a sale just marked as
        ' emitted drops out.
        dbg_boletos.Rows.Clear()
        Dim LINHA2 As DataGridViewRow
        TB = New ADODB.Recordset
        ' With a client-side cursor, RecordCount gives the real row count, which the check below
        ' relies on. With zero rows, the loop is skipped.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where emitir_boleto = 'Sim' and boleto_emitido = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                LINHA2 = New DataGridViewRow
                LINHA2.CreateCells(dbg_boletos)
                LINHA2.Cells(0).Value = TB.Fields("id_venda").Value
                LINHA2.Cells(1).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                ' For example, client id 12 shows as "12 - " followed by the razao_social text.
                LINHA2.Cells(2).Value = TB.Fields("id_cliente").Value & " - " & TB.Fields("razao_social").Value
                LINHA2.Cells(3).Value = Format(TB.Fields("total_geral").Value, "Currency")
                dbg_boletos.Rows.Add(LINHA2)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub dbg_boletos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_boletos.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        ' Column 0 holds id_venda, which Button1 later sends as the update key.
        lbl_contrato.Text = dbg_boletos.Item(0, e.RowIndex).Value
        lbl_cliente.Text = dbg_boletos.Item(2, e.RowIndex).Value
    End Sub

    Private Sub dbg_boletos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_boletos.CellContentDoubleClick
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty label means no row was picked, or that Limpar_Form reset it, so nothing is
        ' updated.
        If lbl_contrato.Text <> "" Then
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "update venda_a set boleto_emitido = 'Sim' where id_venda = ?"
            ' The parameter size is the text length, so an id of "105" is sent as a 3-character
            ' varchar.
            cmd.Parameters.Append(cmd.CreateParameter("id_venda", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(lbl_contrato.Text), lbl_contrato.Text))
            cmd.Execute()
            ' Clearing the labels before refilling stops them from naming a sale that is no longer
            ' listed.
            Limpar_Form()
            Filtrar_Boletos()
        End If
    End Sub
End Class
