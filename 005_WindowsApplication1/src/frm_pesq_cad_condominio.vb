''' <summary>
''' Lets the user pick a condominium by name, lists the matching records with a sales count for
''' each, and on double-click loads that record's sales and service calls into two grids before
''' closing. Names for the combo box are loaded once on Load. A search runs on F4, on the search
''' button or when the combo box loses focus. Every query goes through Comando_Consulta, which binds
''' one value to the single ? placeholder. The chosen code is handed on through txt_id_condominio
''' and vPesquisa0, and the sales and service loaders read it from the text box, so it must be set
''' before they run.
''' </summary>
Public Class frm_pesq_cad_condominio

    Private Sub frm_pesq_cad_condominio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Turns Enter into Tab so the user moves between fields, and marks the key handled so
        ' Enter does nothing else.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_cad_condominio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F4 searches without the empty-name check the search button makes.
        If (e.KeyCode = Keys.F4) Then
            Call Rotina_Pesquisar()
        ElseIf (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Function Comando_Consulta(ByVal sql As String, ByVal valor As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' Len of an empty value is 0, so the size is raised to 1 to keep the parameter size valid;
        ' "Jardim" gives size 6.
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Return cmd
    End Function

    Private Sub Rotina_Pesquisar()
        dg_descricao.Rows.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor is what makes RecordCount return the real row count, which the If
        ' below depends on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando_Consulta("Select * from condominio where nome_condominio = ?", cmb_condominio.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The id of the first matching condominium is kept in this text box until a row is
            ' double-clicked; the sales and service loads read it from here.
            txt_id_condominio.Text = TB.Fields("ind_codigo").Value
            While Not TB.EOF
                Dim linha As New DataGridViewRow
                linha.CreateCells(dg_descricao)
                linha.Cells(0).Value = TB.Fields("descricao").Value
                ' Runs one extra query per listed row to fill the count column; column 2 keeps the
                ' code that a double-click reads back.
                linha.Cells(1).Value = Contar_Vendas(Convert.ToString(TB.Fields("ind_codigo").Value))
                linha.Cells(2).Value = TB.Fields("ind_codigo").Value
                dg_descricao.Rows.Add(linha)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Opens every matching sale and returns RecordCount, so the result is 0 when the condominium
    ''' has no sales.
    ''' </summary>
    Private Function Contar_Vendas(ByVal id As String) As Integer
        Dim rs As New ADODB.Recordset
        rs.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rs.Open(Comando_Consulta("Select * from venda_a where id_condominio = ?", id), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim n As Integer = rs.RecordCount
        rs.Close()
        Return n
    End Function

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        ' The blank first entry of the combo box ends up here and is rejected with a message.
        If cmb_condominio.Text = "" Then
            MsgBox("Selecione o condomínio.", MsgBoxStyle.Information, "Informação.")
        Else
            Call Rotina_Pesquisar()
        End If
    End Sub

    Private Sub frm_pesq_cad_condominio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Carregar_Condominio()
        dg_descricao.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Column 0 holds the description and column 1 the narrow sales count.
        dg_descricao.Columns(0).Width = 350
        dg_descricao.Columns(1).Width = 40
    End Sub

    Private Sub Carregar_Condominio()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Reuses the TB recordset, which is replaced and closed again by each search.
        TB.Open("Select * from condominio order by nome_condominio", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' The leading blank item is added only when at least one condominium exists.
            cmb_condominio.Items.Add("")
            While Not TB.EOF
                cmb_condominio.Items.Add(TB.Fields("nome_condominio").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Leaving the combo box searches even when its text is blank.
    ''' </summary>
    Private Sub cmb_condominio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_condominio.LostFocus
        Call Rotina_Pesquisar()
    End Sub

    Private Sub dg_descricao_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_descricao.CellContentDoubleClick
        ' Reads the code from column 2 of the current row, not from the clicked cell.
        vPesquisa0 = dg_descricao.Item(2, dg_descricao.CurrentRow.Index).Value
        txt_id_condominio.Text = Convert.ToString(vPesquisa0)

        ' Both loaders filter on txt_id_condominio, so they depend on the assignment just above.
        Call Carregar_Grid()
        Call Carregar_Grid_Atendimento()
        ' Runs after the service grid is filled because it colours rows by the status placed in
        ' column 3.
        Call Carregar_Cores()

        'Fim da pesquisa
        Me.Close()
    End Sub

    Private Sub Carregar_Grid()
        dtg_venda_condominio.Rows.Clear()
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Filters by the id held in the text box, which holds the code of the clicked row.
        TBPesq.Open(Comando_Consulta("Select * from venda_a where id_condominio = ?", txt_id_condominio.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            While Not TBPesq.EOF
                Dim linha As New DataGridViewRow
                linha.CreateCells(dtg_venda_condominio)
                ' Dates are shown as day-month-year, for example 05-03-2021.
                linha.Cells(0).Value = Format(TBPesq.Fields("data_venda").Value, "dd-MM-yyyy")
                linha.Cells(1).Value = TBPesq.Fields("id_venda").Value
                linha.Cells(2).Value = TBPesq.Fields("razao_social").Value
                ' Totals keep two decimals and at least one integer digit, so 0.5 shows as 0.50
                ' and 1234.5 as 1234.50.
                linha.Cells(3).Value = Format(TBPesq.Fields("total_geral").Value, "#0.00")
                dtg_venda_condominio.Rows.Add(linha)
                TBPesq.MoveNext()
            End While
        End If
        TBPesq.Close()
    End Sub

    Private Sub Carregar_Cores()

        For I As Integer = 0 To dbg_atendimento.RowCount - 1
            ' Rows whose status is not one of these four keep the grid's default colour.
            If dbg_atendimento.Rows(I).Cells(3).Value = "Fechado" Then
                dbg_atendimento.Rows(I).DefaultCellStyle.ForeColor = System.Drawing.Color.Green
            ElseIf dbg_atendimento.Rows(I).Cells(3).Value = "Aberto" Then
                dbg_atendimento.Rows(I).DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
            ElseIf dbg_atendimento.Rows(I).Cells(3).Value = "Perdido" Then
                dbg_atendimento.Rows(I).DefaultCellStyle.ForeColor = System.Drawing.Color.Red
            ElseIf dbg_atendimento.Rows(I).Cells(3).Value = "Espera" Then
                dbg_atendimento.Rows(I).DefaultCellStyle.ForeColor = System.Drawing.Color.Brown
            End If
        Next
    End Sub

    Private Sub Carregar_Grid_Atendimento()
        dbg_atendimento.Rows.Clear()
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Service calls are matched on their ind_codigo column against the selected condominium
        ' code.
        TBPesq.Open(Comando_Consulta("Select * from atendimento where ind_codigo = ?", txt_id_condominio.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            While Not TBPesq.EOF
                Dim linha As New DataGridViewRow
                linha.CreateCells(dbg_atendimento)
                ' Filled in the same column order that Carregar_Cores relies on: date, id, client,
                ' status.
                linha.Cells(0).Value = Format(TBPesq.Fields("data_emissao").Value, "dd-MM-yyyy")
                linha.Cells(1).Value = TBPesq.Fields("id_atendimento").Value
                linha.Cells(2).Value = TBPesq.Fields("nome_cliente").Value
                linha.Cells(3).Value = TBPesq.Fields("status").Value
                dbg_atendimento.Rows.Add(linha)
                TBPesq.MoveNext()
            End While
        End If
        TBPesq.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub
End Class
