' A client lookup window. On load it sizes five grid columns and fills the grid with every row of
' the cliente table. Leaving a non-empty search box refills the grid with clients whose
' razao_social sorts at or after the typed text. Double-clicking a cell copies the row's id into a
' field chosen by the shared vNome_Formulario value, then closes. Both loaders reuse the shared
' recordset TB over the shared connection Conexao, which must be usable before the form loads.
Imports TalroLio
Imports SyroVo.NFe
Imports SyroVo.UniDanfeCore

Public NotInheritable Class frm_pesq_cliente_cadastro

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_cliente_cadastro_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_cliente_cadastro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so it moves focus to the next
        ' control.
        If Convert.ToInt32(e.KeyChar) = Keys.Return Then
            e.Handled = True
            SendKeys.Send("{TAB}")
            Exit Sub
        End If

    End Sub

    Private Sub frm_pesq_cliente_cadastro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_cliente.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' The grid needs at least five columns here, matching the five cells filled by both
        ' loaders, or indexing fails.
        dbg_cliente.Columns.Item(0).Width = 60
        dbg_cliente.Columns.Item(1).Width = 300
        dbg_cliente.Columns.Item(2).Width = 240
        dbg_cliente.Columns.Item(3).Width = 120
        dbg_cliente.Columns.Item(4).Width = 150

        Carregar_Grid()

    End Sub

    Private Sub Carregar_Grid()

        dbg_cliente.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the real row count, which the check below
        ' relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from cliente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' If the table is empty, the grid stays cleared.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                Dim LINHA As New DataGridViewRow
                LINHA.CreateCells(dbg_cliente)
                ' The cell order must match the column widths set in Load: id, razao_social,
                ' nome_fantasia, cnpj, telefone_1.
                LINHA.Cells(0).Value = TB.Fields("id_cliente").Value
                LINHA.Cells(1).Value = TB.Fields("razao_social").Value
                LINHA.Cells(2).Value = TB.Fields("nome_fantasia").Value
                LINHA.Cells(3).Value = TB.Fields("cnpj").Value
                LINHA.Cells(4).Value = TB.Fields("telefone_1").Value
                dbg_cliente.Rows.Add(LINHA)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub txt_pesquisa_LostFocus(sender As Object, e As EventArgs) Handles txt_pesquisa.LostFocus

        ' With an empty box the current grid is kept rather than reloaded.
        If txt_pesquisa.Text = "" Then
            Exit Sub
        End If

        dbg_cliente.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim CMD As New ADODB.Command
        CMD.ActiveConnection = Conexao
        ' Using >= with ordering gives a range starting at the typed text, not a prefix match.
        ' Typing "M" lists names from "M" onward, including ones starting with "Z".
        CMD.CommandText = "select * from cliente where razao_social >= ? order by razao_social"
        ' The parameter size equals the typed length, so "Silva" gives an adVarChar of 5. The
        ' empty-text exit above keeps this length from being zero.
        CMD.Parameters.Append(CMD.CreateParameter("razao_social", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_pesquisa.Text), txt_pesquisa.Text))
        TB.Open(CMD, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                Dim LINHA As New DataGridViewRow
                LINHA.CreateCells(dbg_cliente)
                LINHA.Cells(0).Value = TB.Fields("id_cliente").Value
                LINHA.Cells(1).Value = TB.Fields("razao_social").Value
                LINHA.Cells(2).Value = TB.Fields("nome_fantasia").Value
                LINHA.Cells(3).Value = TB.Fields("cnpj").Value
                LINHA.Cells(4).Value = TB.Fields("telefone_1").Value
                dbg_cliente.Rows.Add(LINHA)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub dbg_cliente_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_cliente.CellContentDoubleClick


        ' Two report values fill the start or end client box on frm_rel_cobrancas_efetuadas. Any
        ' other value fills the id box on frm_cad_cliente.
        If vNome_Formulario = "frm_rel_cobrancas_efetuadas_inicial" Then

            ' Column 0 holds id_cliente, as filled by both loaders.
            vPesquisa0 = dbg_cliente.Item(0, dbg_cliente.CurrentRow.Index).Value

            frm_rel_cobrancas_efetuadas.txt_cliente_inicial.Text = vPesquisa0
            frm_rel_cobrancas_efetuadas.txt_cliente_inicial.Focus()

            Me.Close()

        ElseIf vNome_Formulario = "frm_rel_cobrancas_efetuadas_final" Then

            vPesquisa0 = dbg_cliente.Item(0, dbg_cliente.CurrentRow.Index).Value

            frm_rel_cobrancas_efetuadas.txt_cliente_final.Text = vPesquisa0
            frm_rel_cobrancas_efetuadas.txt_cliente_final.Focus()

            Me.Close()

        Else

            vPesquisa0 = dbg_cliente.Item(0, dbg_cliente.CurrentRow.Index).Value

            frm_cad_cliente.txt_id_cliente.Text = vPesquisa0
            frm_cad_cliente.txt_id_cliente.Focus()

            Me.Close()

        End If

    End Sub

    Private Sub dbg_cliente_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_cliente.CellContentClick

    End Sub

    Private Sub txt_pesquisa_TextChanged(sender As Object, e As EventArgs) Handles txt_pesquisa.TextChanged

    End Sub

End Class
