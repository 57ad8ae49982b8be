''' <summary>
''' Fills the dbg_pesquisa grid on load with every simulador_financiamento record whose
''' id_atendimento equals the text in frm_cad_vender.TXT_ID_ATENDIMENTO, and bt_sair closes the
''' form. The rows are read through TB over Conexao, both declared outside this class, so
''' frm_cad_vender must already hold the wanted id when this form loads.
''' </summary>
Public Class frm_pesq_cal_juros_feitos

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_cal_juros_feitos_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim linha As DataGridViewRow

        dbg_pesquisa.Rows.Clear()

        ' The client-side cursor is set before opening so that RecordCount gives the real row
        ' count tested below.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "select * from simulador_financiamento where id_atendimento = ?"
        ' The id is bound as an adVarChar input parameter of up to 255 characters instead of being
        ' joined into the SQL text.
        cmd.Parameters.Append(cmd.CreateParameter("id_atendimento", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, frm_cad_vender.TXT_ID_ATENDIMENTO.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            While Not TB.EOF
                linha = New DataGridViewRow

                linha.CreateCells(dbg_pesquisa)

                ' Cells are filled by position, so columns 0 to 7 of dbg_pesquisa must keep this
                ' order. The date shows as year/month/day and the four amounts in the system
                ' currency format.
                linha.Cells(0).Value = Format(TB.Fields("data_simulacao").Value, "yyyy/MM/dd")
                linha.Cells(1).Value = Format(TB.Fields("valor_promob").Value, "Currency")
                linha.Cells(2).Value = Format(TB.Fields("valor_entrada").Value, "Currency")
                linha.Cells(3).Value = Format(TB.Fields("valor_total").Value, "Currency")
                linha.Cells(4).Value = Format(TB.Fields("valor_parcela").Value, "Currency")
                linha.Cells(5).Value = TB.Fields("qtde_parcela").Value
                linha.Cells(6).Value = TB.Fields("prazo_primeira").Value
                linha.Cells(7).Value = TB.Fields("forma_pagamento").Value

                dbg_pesquisa.Rows.Add(linha)

                TB.MoveNext()
            End While
        End If

        TB.Close()
    End Sub
End Class
