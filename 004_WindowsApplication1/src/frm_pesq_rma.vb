''' <summary>
''' Searches RMA records by one of four criteria and lets the user pick one to open in the RMA
''' registration form. Leaving the search box runs a parameterized query chosen by the combo text,
''' and each returned record becomes a grid row, with the internal id kept in the last cell.
''' Double-clicking a row hands that id to frm_cad_rma, calls its Atualizar_Form_RMA, and closes
''' this form. Enter is turned into Tab, so confirming the search text moves focus away and fires
''' the search; Escape closes the form.
''' </summary>
Public Class frm_pesq_rma

    Private Sub frm_pesq_rma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_pesq_rma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Marking the key handled stops the Enter character from reaching the focused control
            ' before focus moves on.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_rma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        ' Widths are set by column index, so they depend on the designer's column order matching
        ' the cells filled in the search; columns 3, 4, 8 and 10 keep their designer widths.
        dbg_pesquisa.Columns(0).Width = 70 'data_cadastro
        dbg_pesquisa.Columns(1).Width = 70 ' id_produto
        dbg_pesquisa.Columns(2).Width = 200 ' descricao produto
        dbg_pesquisa.Columns(5).Width = 70 ' id_fornecedor
        dbg_pesquisa.Columns(6).Width = 200 ' razao_social
        dbg_pesquisa.Columns(7).Width = 70 ' defeito
        dbg_pesquisa.Columns(9).Width = 50

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Abrir_Pesquisa(ByVal sql As String, ByVal valor As String)
        ' The query text must hold exactly one ? placeholder, which is bound to valor as a varchar
        ' of up to 255 characters, so the search text is passed as a value rather than spliced
        ' into the SQL.
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, valor))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_pesquisa.LostFocus
        Dim linha As DataGridViewRow

        If txt_pesquisa.Text <> "" Then

            ' Old results are cleared before each search, so a search with no matches leaves the
            ' grid empty.
            dbg_pesquisa.Rows.Clear()

            TB = New ADODB.Recordset
            ' A client-side cursor is set before the open so that RecordCount below returns a real
            ' count.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            If cmb_pesquisa.Text = "Id produto" Then
                ' Input is left-padded with zeros to six characters, so 42 becomes 000042 before
                ' matching; the padded text is also written back into the box.
                txt_pesquisa.Text = txt_pesquisa.Text.PadLeft(6, "0"c)
                Abrir_Pesquisa("Select * from rma where id_produto = ?", txt_pesquisa.Text)
            ElseIf cmb_pesquisa.Text = "PN" Then
                Abrir_Pesquisa("Select * from rma where PN = ?", txt_pesquisa.Text)
            ElseIf cmb_pesquisa.Text = "SN" Then
                Abrir_Pesquisa("Select * from rma where SN = ?", txt_pesquisa.Text)
            ElseIf cmb_pesquisa.Text = "Id fornecedor" Then
                txt_pesquisa.Text = txt_pesquisa.Text.PadLeft(6, "0"c)
                Abrir_Pesquisa("Select * from rma where id_fornecedor = ?", txt_pesquisa.Text)
            End If

            ' If the combo text matches none of the four options, no query is opened, this check
            ' fails and the grid stays empty.
            If TB.State = ADODB.ObjectStateEnum.adStateOpen Then
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While Not TB.EOF

                        linha = New DataGridViewRow
                        linha.CreateCells(dbg_pesquisa)
                        ' Dates are shown as two-digit day, two-digit month and four-digit year.
                        linha.Cells(0).Value = Format(TB.Fields("data_cadastro").Value, "dd/MM/yyyy")
                        linha.Cells(1).Value = TB.Fields("id_produto").Value
                        linha.Cells(2).Value = TB.Fields("descricao_produto").Value
                        linha.Cells(3).Value = TB.Fields("pn").Value
                        linha.Cells(4).Value = TB.Fields("sn").Value
                        linha.Cells(5).Value = TB.Fields("id_fornecedor").Value
                        linha.Cells(6).Value = TB.Fields("razao_social").Value
                        linha.Cells(7).Value = TB.Fields("defeito").Value
                        linha.Cells(8).Value = TB.Fields("status").Value
                        linha.Cells(9).Value = TB.Fields("observacao").Value
                        ' Cell 10 holds id_interno, which the double-click handler reads back.
                        linha.Cells(10).Value = TB.Fields("id_interno").Value

                        dbg_pesquisa.Rows.Add(linha)

                        TB.MoveNext()
                    Loop

                End If

                TB.Close()
            End If
        Else
            MsgBox("Escolha uma opção para consulta.", MsgBoxStyle.Information, "Informação.")
            cmb_pesquisa.Focus()
        End If

    End Sub

    Private Sub dbg_pesquisa_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentDoubleClick

        ' The id is read from cell 10 of the current row and written into txt_id before
        ' Atualizar_Form_RMA is called; this form closes only after that call returns.
        frm_cad_rma.txt_id.Text = dbg_pesquisa(10, dbg_pesquisa.CurrentRow.Index).Value
        frm_cad_rma.Atualizar_Form_RMA()

        Me.Close()
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub
End Class
