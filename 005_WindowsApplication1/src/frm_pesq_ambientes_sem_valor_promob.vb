''' <summary>
''' Warns that some planned-product sale items have no PROMOB value and lists those of the current
''' user. The message count comes from the shared vQtdeAmbienteSemValorPromob, not from the rows
''' loaded here. The rows come from the shared TBPesq recordset over Conexao, and the recordset is
''' closed at the end.
''' </summary>
Public Class frm_pesq_ambientes_sem_valor_promob
    Private Sub frm_pesq_ambientes_sem_valor_promob_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterScreen
        lbl_mensagem.Text = "Existe(m) " & vQtdeAmbienteSemValorPromob & " ambiente(s) sem informar o valor do PROMOB"

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        ' Filters for sold items of planned products, with valor_promob compared against the text
        ' '10' and sales from a fixed cutoff date onward.
        cmd.CommandText = "Select * from venda_b where id_usuario = ? and " _
                    & "orc_val = 'ven' and produto_planejado = 'Sim' and valor_promob < '10' and data_venda >= '2021-01-01'"
        cmd.Parameters.Append(cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vUsuario))

        TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        ' RecordCount is reliable here because of the client-side cursor.
        If TBPesq.RecordCount > 0 Then

            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                Dim linha As New DataGridViewRow
                linha.CreateCells(dbg_pesquisa)

                linha.Cells(0).Value = TBPesq.Fields("descricao_produto").Value
                ' The "Currency" format uses the machine's regional currency settings.
                linha.Cells(1).Value = Format(TBPesq.Fields("valor_final").Value, "Currency")
                linha.Cells(2).Value = TBPesq.Fields("id_venda").Value
                linha.Cells(3).Value = TBPesq.Fields("id_interno").Value

                dbg_pesquisa.Rows.Add(linha)
                TBPesq.MoveNext()

            Loop
        End If
        TBPesq.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
