' Shows, in a two-column grid, the clients related to the main client whose key is in vPesquisa2,
' read from the cliente_cliente table when the form loads. Escape closes the form, Enter acts like
' Tab, and the exit button clears the key box before closing.
Imports System.Drawing.Color
Public Class frm_pesq_clientes_relacionados

    Private Sub frm_pesq_clientes_relacionados_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_pesq_clientes_relacionados_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is suppressed and replaced by Tab so it moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_clientes_relacionados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_pesquisa.Columns(0).Width = 100
        dbg_pesquisa.Columns(1).Width = 450
        txt_id_cliente_principal.Text = vPesquisa2
        Carregar_Grid()
    End Sub
    Private Sub Carregar_Grid()

        ' Clearing first stops a reload from appending duplicate rows.
        dbg_pesquisa.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = mod_abrir_mysql.Conexao
        cmd.CommandText = "Select * from cliente_cliente where cliente_principal = ?"
        ' The key goes in as a parameter of up to 255 characters, not spliced into the SQL text.
        cmd.Parameters.Append(cmd.CreateParameter("cliente_principal", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa2))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With a client-side cursor RecordCount is known, so an empty result leaves the grid
        ' empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim row As New DataGridViewRow
                row.CreateCells(dbg_pesquisa)
                row.Cells(0).Value = TB.Fields("cliente_relacionado").Value
                row.Cells(1).Value = TB.Fields("nome_relacionado").Value
                dbg_pesquisa.Rows.Add(row)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Rotina_Limpar()
        Me.Close()

    End Sub

    Private Sub Rotina_Limpar()

        txt_id_cliente_principal.Text = ""

    End Sub
End Class
