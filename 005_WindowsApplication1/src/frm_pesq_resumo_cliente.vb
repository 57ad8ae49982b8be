''' <summary>
''' Shows a summary of one customer's sales, sale items, service orders and assembly jobs. Clicking
''' the name combo reloads every razao_social from cliente in alphabetical order. When the combo
''' loses focus with text in it, the name is looked up exactly, its id goes into txt_id_cliente, and
''' four grids are filled from that id. The shared recordsets TB and TBPesq are re-created and
''' closed by each query method. Consultar_Venda_B reads sale ids out of dbg_venda_a, so it must run
''' after Consultar_Venda_A.
''' </summary>
Public Class frm_pesq_resumo_cliente

    Private Sub cmb_nome_cliente_Click(sender As Object, e As EventArgs) Handles cmb_nome_cliente.Click
        Try

            ' Each click queries again, so the list is cleared first; otherwise every click would
            ' append the names once more.
            cmb_nome_cliente.Items.Clear()
            TB = New ADODB.Recordset
            ' The client-side cursor lets RecordCount return the real row count.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            Call TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' An empty cliente table skips the loop and leaves the combo empty.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    cmb_nome_cliente.Items.Add(TB.Fields("razao_social").Value)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        Catch ex As Exception
            ' Any failure while loading the list lands here, and the list stays cleared. The same
            ' message is shown whatever the cause, then frm_acesso.Carregar_Dados_Conexao is
            ' called.
            MsgBox("Erro de conexão de rede. Tente novamente.", vbInformation, "Informação.")
            frm_acesso.Carregar_Dados_Conexao()

        End Try
    End Sub
    Private Sub cmb_nome_cliente_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_cliente.LostFocus
        ' Blank text does nothing, so the grids and total keep whatever the previous customer left
        ' in them.
        If cmb_nome_cliente.Text = "" Then
        Else
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            ' The match on razao_social is exact. If several customers share a name, MoveFirst
            ' below picks the first returned row's id.
            Call Abrir_Consulta(TB, "Select * from cliente where razao_social = ?", cmb_nome_cliente.Text)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' From here on a runtime error in this handler jumps to the next statement, so a
                ' failure in one Consultar call does not stop the ones after it.
                On Error Resume Next
                txt_id_cliente.Text = TB.Fields("id_cliente").Value
                ' The order matters: Venda_B walks the rows that Venda_A has just put in
                ' dbg_venda_a.
                Call Consultar_Venda_A()
                Call Consultar_Venda_B()
                Call Consultar_Assistencia()
                Call Consultar_Montagem()

            Else
                ' An unknown name clears the id, resets the total and empties all four grids, so
                ' no data from an earlier customer remains.
                txt_id_cliente.Text = ""
                Me.txt_valor_total_compra.Text = "0,00"
                Me.dbg_venda_a.Rows.Clear()
                Me.dbg_Venda_b.Rows.Clear()
                Me.dbg_assistencia.Rows.Clear()
                Me.dbg_montagem.Rows.Clear()
            End If
            TB.Close()
        End If
    End Sub
    ''' <summary>
    ''' Binds vValor as the single adVarChar input for the one "?" in vSql, so even numeric ids are
    ''' sent as text. The size is the text length but at least 1: "ACME" gives 4, and "" gives 1.
    ''' The Recordset is a reference, so the caller's object is the one opened, and the caller sets
    ''' CursorLocation beforehand.
    ''' </summary>
    Private Sub Abrir_Consulta(ByVal vRecordset As ADODB.Recordset, ByVal vSql As String, ByVal vValor As String)
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = vSql
        Cmd.Parameters.Append(Cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(vValor), 1), vValor))
        Call vRecordset.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub
    Private Sub Consultar_Venda_A()


        ' The grid and the total are both added to inside the loop, so each must start empty or at
        ' zero.
        Me.dbg_venda_a.Rows.Clear()
        Me.txt_valor_total_compra.Text = "0,00"

        ' Declarando a Variável
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only rows whose orc_val is 'ven' are loaded, and only they count toward the total.
        Call Abrir_Consulta(TBPesq, "Select * from venda_a where id_cliente = ? and orc_val = 'ven'", Me.txt_id_cliente.Text)

        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF()
                Dim dbg_Vencimento_Venda As New DataGridViewRow
                dbg_Vencimento_Venda.CreateCells(Me.dbg_venda_a)
                dbg_Vencimento_Venda.Cells(0).Value = TBPesq.Fields("id_venda").Value
                dbg_Vencimento_Venda.Cells(1).Value = Format(TBPesq.Fields("data_venda").Value, "dd/MM/yyyy")
                dbg_Vencimento_Venda.Cells(2).Value = Format(TBPesq.Fields("total_geral").Value, "####0.00")
                dbg_Vencimento_Venda.Cells(3).Value = Format(TBPesq.Fields("data_entrega").Value, "dd/MM/yyyy")
                dbg_Vencimento_Venda.Cells(4).Value = TBPesq.Fields("nome_usuario").Value
                dbg_Vencimento_Venda.Cells(5).Value = TBPesq.Fields("descricao_fp").Value
                dbg_Vencimento_Venda.Cells(6).Value = TBPesq.Fields("descricao_cp").Value
                ' The running total is read back from the text box with CDbl, added to, and
                ' written out again, so it depends on the current culture's decimal separator.
                ' With a comma separator, rows of 100 and 50,25 give "100,00" and then "150,25".
                Me.txt_valor_total_compra.Text = Format(CDbl(Me.txt_valor_total_compra.Text) + TBPesq.Fields("total_geral").Value, "#0.00")

                'adicionando linha ao grid
                Me.dbg_venda_a.Rows.Add(dbg_Vencimento_Venda)
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()

    End Sub
    ''' <summary>
    ''' Runs one venda_b query for each sale row in dbg_venda_a and appends all the items into one
    ''' grid. Errors are skipped by the On Error below.
    ''' </summary>
    Private Sub Consultar_Venda_B()
        Dim iRec As Integer
        Me.dbg_Venda_b.Rows.Clear()
        On Error Resume Next
        For iRec = 0 To Me.dbg_venda_a.RowCount - 1
            ' Rows whose id cell is blank are skipped, so no query is run with an empty id.
            If Not Me.dbg_venda_a.Rows(iRec).Cells(0).Value = "" Then
                ' The id is kept in vPesquisa0 and passed as the query parameter.
                vPesquisa0 = Me.dbg_venda_a.Rows(iRec).Cells(0).Value
                ' Declarando a Variável
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                Call Abrir_Consulta(TBPesq, "Select * from venda_b where id_venda = ?", vPesquisa0)

                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    Do While Not TBPesq.EOF()
                        'Criando uma linha 
                        Dim dbg_Assistencia_Servico As New DataGridViewRow
                        dbg_Assistencia_Servico.CreateCells(Me.dbg_Venda_b)

                        dbg_Assistencia_Servico.Cells(0).Value = TBPesq.Fields("id_venda").Value
                        dbg_Assistencia_Servico.Cells(1).Value = TBPesq.Fields("descricao_produto").Value
                        dbg_Assistencia_Servico.Cells(2).Value = TBPesq.Fields("um").Value
                        dbg_Assistencia_Servico.Cells(3).Value = TBPesq.Fields("quantidade").Value
                        dbg_Assistencia_Servico.Cells(4).Value = Format(TBPesq.Fields("valor_final").Value, "#0.00")
                        dbg_Assistencia_Servico.Cells(5).Value = Format(TBPesq.Fields("valor_total").Value, "#0.00")
                        dbg_Assistencia_Servico.Cells(6).Value = TBPesq.Fields("complemento").Value
                        'adicionando linha ao grid
                        Me.dbg_Venda_b.Rows.Add(dbg_Assistencia_Servico)
                        TBPesq.MoveNext()

                    Loop
                End If
                ' The recordset is closed each time through the loop before the next sale id opens
                ' TBPesq again.
                TBPesq.Close()
            End If

        Next

    End Sub
    ''' <summary>
    ''' Loads every service order for the customer id, whichever sale it belongs to. The sale id is
    ''' shown in column 1 so each order can be matched to its sale.
    ''' </summary>
    Private Sub Consultar_Assistencia()
        Me.dbg_assistencia.Rows.Clear()

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Call Abrir_Consulta(TBPesq, "Select * from ordem_servico where id_cliente = ?", Me.txt_id_cliente.Text)

        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF()
                'Criando uma linha 
                Dim dbg_Os_Servico As New DataGridViewRow
                dbg_Os_Servico.CreateCells(Me.dbg_assistencia)

                dbg_Os_Servico.Cells(0).Value = TBPesq.Fields("id_ordem").Value
                dbg_Os_Servico.Cells(1).Value = TBPesq.Fields("id_venda").Value
                dbg_Os_Servico.Cells(2).Value = Format(TBPesq.Fields("data_emissao").Value, "dd/MM/yyyy")
                dbg_Os_Servico.Cells(3).Value = TBPesq.Fields("defeito").Value
                dbg_Os_Servico.Cells(4).Value = TBPesq.Fields("observacao").Value
                dbg_Os_Servico.Cells(5).Value = TBPesq.Fields("solicitado_por").Value
                dbg_Os_Servico.Cells(6).Value = Format(TBPesq.Fields("data_agendamento").Value, "dd/MM/yyyy")
                dbg_Os_Servico.Cells(7).Value = TBPesq.Fields("status").Value
                dbg_Os_Servico.Cells(8).Value = TBPesq.Fields("montador").Value

                'adicionando linha ao grid
                Me.dbg_assistencia.Rows.Add(dbg_Os_Servico)
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()
    End Sub
    ''' <summary>
    ''' Follows the same pattern for assembly jobs. The grid is cleared first, so calling it again
    ''' replaces the rows instead of adding to them.
    ''' </summary>
    Private Sub Consultar_Montagem()
        Me.dbg_montagem.Rows.Clear()
        ' Declarando a Variável
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Call Abrir_Consulta(TBPesq, "Select * from montagem where id_cliente = ?", Me.txt_id_cliente.Text)

        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF()
                'Criando uma linha 
                Dim dbg_Montagem As New DataGridViewRow
                dbg_Montagem.CreateCells(Me.dbg_montagem)

                dbg_Montagem.Cells(0).Value = TBPesq.Fields("id_montagem").Value
                dbg_Montagem.Cells(1).Value = TBPesq.Fields("id_venda").Value
                dbg_Montagem.Cells(2).Value = Format(TBPesq.Fields("data_emissao").Value, "dd/MM/yyyy")
                dbg_Montagem.Cells(3).Value = TBPesq.Fields("ambiente").Value
                dbg_Montagem.Cells(4).Value = TBPesq.Fields("status").Value
                dbg_Montagem.Cells(5).Value = TBPesq.Fields("id_equipe").Value
                dbg_Montagem.Cells(6).Value = TBPesq.Fields("observacao").Value

                'adicionando linha ao grid
                Me.dbg_montagem.Rows.Add(dbg_Montagem)
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()
    End Sub
    ''' <summary>
    ''' Closes the form without saving anything, since the form only displays data.
    ''' </summary>
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub cmb_nome_cliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_nome_cliente.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Does the same as bt_sair, closing the form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
