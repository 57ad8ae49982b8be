''' <summary>
''' Client search window: the user picks a field in the combo, types a starting value and presses
''' the search button. The search queries the cliente table through the recordset TB and the
''' connection Conexao, then fills the grid with eight cells per client. The Load handler sizes
''' those eight grid columns by index, so the grid's column order must match the cell order used
''' when rows are built. Enter moves focus as Tab does, and Escape or the exit button closes the
''' form.
''' </summary>
Public Class frm_pesq_cliente

    '***********************************************************************************
    '   Evento do Form e campos txt que é acionando quando a tecla enter é pressionada
    '***********************************************************************************
    Private Sub frm_pesq_cliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_pesq_cliente_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Turns Enter into Tab, so pressing Enter moves focus to the next control; marking the key
        ' handled stops the Enter character itself from being processed further.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_cliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Widths are set by position, so the grid must already have at least eight columns;
        ' indices 0 to 7 are the same cells filled in bt_pesquisa_Click, from id_cliente through
        ' cidade.
        dbg_pesquisa.Columns(0).Width = 60
        dbg_pesquisa.Columns(1).Width = 290
        dbg_pesquisa.Columns(2).Width = 140
        dbg_pesquisa.Columns(3).Width = 93
        dbg_pesquisa.Columns(4).Width = 85
        dbg_pesquisa.Columns(5).Width = 200
        dbg_pesquisa.Columns(6).Width = 200
        dbg_pesquisa.Columns(7).Width = 200
    End Sub

    '*****************************************************
    '   Procedure que limpar os campos txt do Form
    '*****************************************************
    Private Sub Limpar_Form()
        cmb_tipo_pesquisa.Text = ""
        txt_pesquisa.Text = ""
        dbg_pesquisa.Rows.Clear()
    End Sub


    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    '*****************************************************
    '   Procedure Rotina para pesquisa
    '*****************************************************
    Private Sub bt_pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisa.Click
        ' The search type is checked before the text; each failure shows an error box and puts
        ' focus back on the empty control.
        If cmb_tipo_pesquisa.Text <> "" Then
            Dim Row As DataGridViewRow
            If txt_pesquisa.Text <> "" Then
                ' Old results are removed so each search shows only its own rows.
                dbg_pesquisa.Rows.Clear()
                TB = New ADODB.Recordset
                ' A client-side cursor makes RecordCount report the real number of rows, which the
                ' check after the query relies on.
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                ' Doubles backslashes and single quotes so the typed text stays inside the quoted
                ' SQL literal, e.g. D'Avila becomes D''Avila.
                Dim texto As String = txt_pesquisa.Text.Replace("\", "\\").Replace("'", "''")

                ' Each option filters with >= and orders by the same column, so the grid starts at
                ' the first value that sorts at or after the typed text and lists every later one
                ' too; typing M also returns names starting with N or Z. The combo text must match
                ' one of these six labels exactly.
                If cmb_tipo_pesquisa.Text = "Razão social" Then
                    TB.Open("Select * from cliente where razao_social >= '" & texto & "' order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf cmb_tipo_pesquisa.Text = "Nome fantasia" Then
                    TB.Open("Select * from cliente where nome_fantasia >= '" & texto & "' order by nome_fantasia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf cmb_tipo_pesquisa.Text = "CNPJ" Then
                    TB.Open("Select * from cliente where cnpj >= '" & texto & "' order by cnpj", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf cmb_tipo_pesquisa.Text = "Endereco" Then
                    ' Address search uses the same >= match as the other fields.
                    TB.Open("Select * from cliente where endereco >= '" & texto & "' order by endereco", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf cmb_tipo_pesquisa.Text = "Bairro" Then
                    TB.Open("Select * from cliente where bairro >= '" & texto & "' order by bairro", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ElseIf cmb_tipo_pesquisa.Text = "Cidade" Then
                    TB.Open("Select * from cliente where cidade >= '" & texto & "' order by cidade", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If
                ' If the combo text matched none of the labels, TB was never opened and filling
                ' the grid is skipped.
                If TB.State = ADODB.ObjectStateEnum.adStateOpen AndAlso TB.RecordCount > 0 Then
                    Do While Not TB.EOF
                        Row = New DataGridViewRow()
                        Row.CreateCells(dbg_pesquisa)

                        ' Cell order must follow the column order sized in the Load handler.
                        Row.Cells(0).Value = TB.Fields("id_cliente").Value
                        Row.Cells(1).Value = TB.Fields("razao_social").Value
                        Row.Cells(2).Value = TB.Fields("nome_fantasia").Value
                        Row.Cells(3).Value = TB.Fields("cnpj").Value
                        Row.Cells(4).Value = TB.Fields("telefone_1").Value
                        Row.Cells(5).Value = TB.Fields("endereco").Value
                        Row.Cells(6).Value = TB.Fields("bairro").Value
                        Row.Cells(7).Value = TB.Fields("cidade").Value
                        dbg_pesquisa.Rows.Add(Row)
                        TB.MoveNext()
                    Loop
                End If
                ' Only an opened recordset is closed, because closing one that never opened would
                ' raise an error.
                If TB.State = ADODB.ObjectStateEnum.adStateOpen Then
                    TB.Close()
                End If
            Else
                MsgBox("Informe os dados para a pesquisa.", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1, "Erro.")
                txt_pesquisa.Focus()
            End If
        Else
            MsgBox("Informe que tipo de pesquisa deseja realizar.", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1, "Erro.")
            cmb_tipo_pesquisa.Focus()
        End If
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub
End Class
