''' <summary>
''' Searches the arquiteto table by one of four criteria, lists the matches in a grid and lets the
''' user pick one record for the arquiteto registration form. The search button reads the criterion
''' from cmb_pesquisa and the value from txt_pesquisa, then passes a parameterised query to
''' AbrirPesquisa, which opens the recordset TB on Conexao. The handler then copies each record into
''' a grid row, closes TB, and colours rows by partnership type and status. Double-clicking a result
''' puts its column 0 value in frm_cad_arquiteto's code box and closes this form. Escape closes the
''' form, and Enter moves focus as Tab does.
''' </summary>
Public Class frm_pesq_arquiteto

    Private Sub frm_cad_arquiteto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Limpar_Form()
        cmb_pesquisa.Text = ""
        txt_pesquisa.Text = ""
        dg_pesquisa.Rows.Clear()
    End Sub

    Private Sub frm_pesq_arquiteto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_arquiteto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and sent on as Tab, so focus moves to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_arquiteto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterParent
        Me.WindowState = FormWindowState.Maximized

        dg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' The search loop fills cells by these same column indexes, so reordering columns here
        ' changes which field lands where.
        dg_pesquisa.Columns(0).Width = 100 'ID
        dg_pesquisa.Columns(1).Width = 368 'NOME
        dg_pesquisa.Columns(2).Width = 100 'TELEFONE
        dg_pesquisa.Columns(3).Width = 100 'CELULAR
        dg_pesquisa.Columns(4).Width = 30 'CLASSE
        dg_pesquisa.Columns(5).Width = 100 'MUNICIPIO
        dg_pesquisa.Columns(6).Width = 130 'PROFISSIONAL
        dg_pesquisa.Columns(7).Width = 130 'TRABALHO
        dg_pesquisa.Columns(8).Width = 130 'PARCERIA
        dg_pesquisa.Columns(9).Width = 30 'INDICAÇÃO
        dg_pesquisa.Columns(10).Width = 30 'FECHADA
        dg_pesquisa.Columns(11).Width = 30 'ABERTO
        dg_pesquisa.Columns(12).Width = 30 'STATUS
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub AbrirPesquisa(ByVal sql As String, ByVal valor As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' The value is bound to the single ? placeholder. The size follows the text length but
        ' never drops below 1, so even an empty value gets a positive size.
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        ' TB's cursor location is set to client before this call, which gives the RecordCount
        ' check after the query a real count.
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    Private Sub bt_pesquisa_Click(sender As Object, e As EventArgs) Handles bt_pesquisa.Click
        If cmb_pesquisa.Text <> "" Then
            If txt_pesquisa.Text <> "" Then
                Dim LinhaResultado As DataGridViewRow
                dg_pesquisa.Rows.Clear()

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                ' If the combo text matches none of the four options, no query runs, TB stays
                ' closed and the grid stays empty.
                If cmb_pesquisa.Text = "Codigo" Then
                    ' Codes are zero-padded to six characters, and the padded value is written
                    ' back to the box. For example, "42" becomes "000042", and every row with
                    ' id_arquiteto at or above it is returned in order.
                    txt_pesquisa.Text = txt_pesquisa.Text.PadLeft(6, "0")
                    AbrirPesquisa("Select * from arquiteto where id_arquiteto >= ? order by id_arquiteto", txt_pesquisa.Text)
                ElseIf cmb_pesquisa.Text = "Nome" Then
                    ' Nome is a range, not an exact match. "Mar" returns "Marcos", "Maria" and
                    ' every name sorting after them, while Cidade and UF must match exactly.
                    AbrirPesquisa("Select * from arquiteto where nome >= ? order by nome", txt_pesquisa.Text)
                ElseIf cmb_pesquisa.Text = "Cidade" Then
                    AbrirPesquisa("Select * from arquiteto where cidade = ? order by cidade", txt_pesquisa.Text)
                ElseIf cmb_pesquisa.Text = "UF" Then
                    AbrirPesquisa("Select * from arquiteto where uf = ? order by uf", txt_pesquisa.Text)
                End If

                If TB.State = ADODB.ObjectStateEnum.adStateOpen AndAlso TB.RecordCount > 0 Then
                    TB.MoveFirst()

                    While Not TB.EOF
                        LinhaResultado = New DataGridViewRow
                        LinhaResultado.CreateCells(dg_pesquisa)

                        LinhaResultado.Cells(0).Value = TB.Fields("id_arquiteto").Value
                        LinhaResultado.Cells(1).Value = TB.Fields("nome").Value
                        LinhaResultado.Cells(2).Value = TB.Fields("telefone").Value
                        LinhaResultado.Cells(3).Value = TB.Fields("celular").Value
                        LinhaResultado.Cells(4).Value = TB.Fields("classe").Value
                        LinhaResultado.Cells(5).Value = TB.Fields("cidade").Value
                        LinhaResultado.Cells(6).Value = TB.Fields("tipo_profissional").Value
                        LinhaResultado.Cells(7).Value = TB.Fields("tipo_trabalho").Value
                        ' Convert.ToString turns a null field into an empty string, so later text
                        ' comparisons see "" rather than DBNull.
                        LinhaResultado.Cells(8).Value = Convert.ToString(TB.Fields("tipo_parceria").Value)
                        ' Columns 9 to 11 are never filled and stay blank.
                        LinhaResultado.Cells(12).Value = Convert.ToString(TB.Fields("status_arquiteto").Value)

                        dg_pesquisa.Rows.Add(LinhaResultado)
                        TB.MoveNext()
                    End While
                End If
                If TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()

                For i As Integer = 0 To dg_pesquisa.RowCount - 1
                    ' Any error raised by the comparisons below skips to the next statement
                    ' instead of stopping the colouring loop.
                    On Error Resume Next
                    ' A "Não Interessa" partnership paints the whole row's text red, whatever its
                    ' status.
                    If dg_pesquisa.Rows(i).Cells(8).Value = "Não Interessa" Then
                        dg_pesquisa.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    End If
                    If dg_pesquisa.Rows(i).Cells(12).Value = "Conquistado" Then
                        dg_pesquisa.Rows(i).Cells(12).Style.BackColor = Color.Green
                    ElseIf dg_pesquisa.Rows(i).Cells(12).Value = "Perdido" Then
                        dg_pesquisa.Rows(i).Cells(12).Style.BackColor = Color.Red
                    ElseIf dg_pesquisa.Rows(i).Cells(12).Value = "Abandonado" Then
                        dg_pesquisa.Rows(i).Cells(12).Style.BackColor = Color.Orange
                    ElseIf dg_pesquisa.Rows(i).Cells(12).Value = "Aberto" Then
                        dg_pesquisa.Rows(i).Cells(12).Style.BackColor = Color.Yellow
                    End If
                Next
            Else
                MsgBox("Informe os dados para a pesquisa.", vbCritical + vbOKOnly, "Erro.")
                txt_pesquisa.Focus()
            End If
        Else
            MsgBox("Informe que tipo de pesquisa deseja realizar.", vbCritical + vbOKOnly, "Erro.")
            cmb_pesquisa.Focus()
        End If
    End Sub

    Private Sub dg_pesquisa_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg_pesquisa.CellContentDoubleClick
        ' The id is taken from the current row's column 0, not from the clicked cell, so a
        ' double-click on any cell's content selects that row's record.
        vPesquisa0 = dg_pesquisa(0, dg_pesquisa.CurrentRow.Index).Value

        frm_cad_arquiteto.txt_codigo.Text = vPesquisa0
        frm_cad_arquiteto.txt_codigo.Focus()
        Me.Close()
    End Sub
End Class
