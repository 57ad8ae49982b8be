''' <summary>
''' Lists service records from the atendimento table in a grid, lets the user narrow them by client
''' name and status, and returns the chosen record's id to whichever form opened this one. On load
''' the columns are sized and Carregar_Grid fills the grid; the search button runs
''' Pesquisar_Atendimentos instead. Both walk the shared recordset TB and apply the same per-user
''' visibility rule based on vAtend_Venda and vUsuario. Each visible record goes through a row
''' builder that also totals open records into vContador and vSoma_Total, and then Carregar_Cores
''' colours the finished rows. The row builders read TB's current record, so TB must be positioned
''' on a record before they are called.
''' </summary>
Public Class frm_cad_atendimento_pesq

#Region "FORM"
    Private Sub frm_cad_atendimento_pesq_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' Key code 27 is Escape, so the user can leave without choosing a record.
            Case 27 'ESC
                Me.Close()
        End Select
    End Sub
    Private Sub frm_cad_atendimento_pesq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Marking Enter as handled keeps it from reaching the focused control, and the Tab
        ' keystroke that is sent instead moves focus to the next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_cad_atendimento_pesq_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.dbg_atendimento.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Widths are set by index, so they follow the designer's column order; only columns 0 to 9
        ' are sized here, and column 10 keeps its designer width.
        Me.dbg_atendimento.Columns.Item(0).Width = 55
        Me.dbg_atendimento.Columns.Item(1).Width = 50
        Me.dbg_atendimento.Columns.Item(2).Width = 127
        Me.dbg_atendimento.Columns.Item(3).Width = 85
        Me.dbg_atendimento.Columns.Item(4).Width = 330
        Me.dbg_atendimento.Columns.Item(5).Width = 150
        Me.dbg_atendimento.Columns.Item(6).Width = 110
        Me.dbg_atendimento.Columns.Item(7).Width = 90
        Me.dbg_atendimento.Columns.Item(8).Width = 60
        Me.dbg_atendimento.Columns.Item(9).Width = 110
        Call Carregar_Grid()
    End Sub
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

#End Region

#Region "FUNÇÕES"
    Private Sub Carregar_Grid()
        Try

            ' The grid and both labels are reset first, so an empty result or a failed query does
            ' not leave old rows or totals on screen.
            Me.dbg_atendimento.Rows.Clear()
            Me.lbl_qtde_projetos_em_aberto.Text = "0,00"
            Me.lbl_valores_projetos_em_aberto.Text = "0,00"
            'pesquisa total de atendimentos
            If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
            ' TB is shared with the search routine, so any recordset still open from an earlier
            ' load or search is closed before it is replaced.
            TB = New ADODB.Recordset

            ' A client-side cursor makes RecordCount return the real number of rows, which the
            ' check below depends on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from atendimento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The counters are reset only when rows exist; with no rows the labels keep the
                ' "0,00" set above.
                vContador = 0
                vSoma_Total = 0
                Me.lbl_qtde_projetos_em_aberto.Text = 0
                Me.lbl_valores_projetos_em_aberto.Text = 0

                Do While TB.EOF = False
                    ' With vAtend_Venda set to "Unico", a user other than GERENTE01 sees only
                    ' records whose id_usuario is their own, GERENTE01 sees their own plus those
                    ' of the four listed ids, and with any other mode every record is shown.
                    If vAtend_Venda = "Unico" Then
                        If vUsuario <> "GERENTE01" Then
                            If TB.Fields.Item("id_usuario").Value = vUsuario Then
                                Call Carrega_Linha()
                            End If
                        Else
                            ' Or does not short-circuit in VB, so every comparison is evaluated on
                            ' each record.
                            If TB.Fields.Item("ID_USUARIO").Value = vUsuario Or TB.Fields.Item("id_usuario").Value = "VENDEDOR01" Or TB.Fields.Item("id_usuario").Value = "VENDEDOR02" Or TB.Fields.Item("id_usuario").Value = "VENDEDOR03" Or TB.Fields.Item("id_usuario").Value = "VENDEDOR04" Then
                                Call Carrega_Linha()
                            End If
                        End If
                    Else
                        Call Carrega_Linha()
                    End If

                    ' MoveNext runs for every record, shown or not, so the loop reaches EOF.
                    TB.MoveNext()
                Loop

            End If

            ' Colouring comes last because it scans the rows already in the grid.
            Call Carregar_Cores()

        Catch ex As Exception
            ' Any exception, including a failed open, shows this message and calls
            ' frm_acesso.Carregar_Dados_Conexao; rows added before the failure stay in the grid.
            MsgBox("Erro de conexão de rede. Tente novamente.", MsgBoxStyle.Information, "Informação.")
            frm_acesso.Carregar_Dados_Conexao()
        End Try
    End Sub
    Private Sub Carrega_Linha()
        ' With On Error Resume Next, a field that fails to read or format leaves its cell empty,
        ' and the row is still added.
        On Error Resume Next
        Dim prow As New System.Windows.Forms.DataGridViewRow
        ' CreateCells gives the row one cell per grid column, so the grid must have at least
        ' eleven columns for indices 0 to 10.
        prow.CreateCells(dbg_atendimento)

        prow.Cells(0).Value = TB.Fields.Item("id_atendimento").Value
        prow.Cells(1).Value = TB.Fields.Item("id_usuario").Value
        prow.Cells(2).Value = TB.Fields.Item("nome_vendedor").Value
        prow.Cells(3).Value = Format(TB.Fields.Item("data_emissao").Value, "dd/MM/yyyy")
        prow.Cells(4).Value = TB.Fields.Item("nome_cliente").Value
        ' Address and number are joined with a comma, so "Rua A" and 12 give "Rua A,12".
        prow.Cells(5).Value = TB.Fields.Item("endereco").Value & "," & TB.Fields.Item("numero_cliente").Value
        prow.Cells(6).Value = TB.Fields.Item("telefone_01").Value
        ' The value is shown with two decimals, so 1234.5 becomes 1234.50, using the current
        ' culture's decimal separator.
        prow.Cells(7).Value = Format(TB.Fields.Item("perspectiva_investimento").Value, "####0.00")
        prow.Cells(8).Value = TB.Fields.Item("status").Value ' Carregar cores de acordo com Status
        prow.Cells(9).Value = TB.Fields.Item("celular_01").Value
        prow.Cells(10).Value = TB.Fields.Item("interesse").Value
        ' Only records with status "Aberto" count. For example, two open records worth 100 and
        ' 250.5 give a count of 2 and a total of 350.50.
        If TB.Fields.Item("status").Value = "Aberto" Then
            vContador = vContador + 1
            ' vSoma_Total keeps growing across calls, so the caller must reset it before a new
            ' fill.
            vSoma_Total = vSoma_Total + TB.Fields.Item("perspectiva_investimento").Value
            Me.lbl_qtde_projetos_em_aberto.Text = vContador
            Me.lbl_valores_projetos_em_aberto.Text = Format(vSoma_Total, "##0.00")
        End If
        ' The row is added after the totals are updated, so an error in the totals does not stop
        ' the row from being added.
        Me.dbg_atendimento.Rows.Add(prow)
    End Sub
    Private Sub Carregar_Cores()
        For X As Integer = 0 To dbg_atendimento.RowCount - 1
            ' The cell is read by the column name "fechado". Statuses other than the four below
            ' keep the default text colour.
            If dbg_atendimento.Rows(X).Cells("fechado").Value = "Fechado" Then
                Me.dbg_atendimento.Rows(X).DefaultCellStyle.ForeColor = Color.Green
            ElseIf dbg_atendimento.Rows(X).Cells("fechado").Value = "Aberto" Then
                Me.dbg_atendimento.Rows(X).DefaultCellStyle.ForeColor = Color.Blue
            ElseIf dbg_atendimento.Rows(X).Cells("fechado").Value = "Perdido" Then
                Me.dbg_atendimento.Rows(X).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_atendimento.Rows(X).Cells("fechado").Value = "Espera" Then
                Me.dbg_atendimento.Rows(X).DefaultCellStyle.ForeColor = Color.Brown
            End If
        Next

    End Sub
#End Region

#Region "EVENTOS"
    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_pesquisa.LostFocus

    End Sub
    ''' <summary>
    ''' A query runs only when the search text is not empty; with empty text nothing happens and the
    ''' grid stays as it was.
    ''' </summary>
    Private Sub Pesquisar_Atendimentos()
        Try


            ' The two branches are the same except that the second one also filters on the chosen
            ' status.
            If Me.txt_pesquisa.Text <> "" And Me.cmb_status.Text = "" Then
                vContador = 0
                vSoma_Total = 0
                Me.lbl_qtde_projetos_em_aberto.Text = "0,00"
                Me.lbl_valores_projetos_em_aberto.Text = "0,00"
                Me.dbg_atendimento.Rows.Clear()
                If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = Conexao
                ' nome_cliente >= ? is a range, not a prefix match: searching "Maria" returns
                ' every name that sorts at or after it, such as "Mario" or "Paulo", in name order.
                cmd.CommandText = "Select * from atendimento where nome_cliente >= ? order by nome_cliente"
                ' The parameter size is the text length, with a minimum of 1 so the declared
                ' varchar size is never zero.
                cmd.Parameters.Append(cmd.CreateParameter("nome_cliente", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Me.txt_pesquisa.Text)), Me.txt_pesquisa.Text))
                TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While TB.EOF = False
                        If vAtend_Venda = "Unico" Then
                            If vUsuario <> "GERENTE01" Then
                                ' Unlike Carregar_Grid, a user here also sees records where they
                                ' are the id_captador, not only those where they are the
                                ' id_usuario.
                                If TB.Fields.Item("id_usuario").Value = vUsuario Or TB.Fields.Item("id_captador").Value = vUsuario Then
                                    Call Carrega_Linha_Pesquisa()
                                End If
                            Else
                                If TB.Fields.Item("ID_USUARIO").Value = vUsuario Or TB.Fields.Item("id_usuario").Value = "VENDEDOR01" Or TB.Fields.Item("id_usuario").Value = "VENDEDOR02" Or TB.Fields.Item("id_usuario").Value = "VENDEDOR03" Or TB.Fields.Item("id_usuario").Value = "VENDEDOR04" Then
                                    Call Carrega_Linha_Pesquisa()
                                End If
                            End If
                        Else
                            Call Carrega_Linha_Pesquisa()
                        End If
                        ' The cursor advances for every record, including skipped ones, so the
                        ' loop ends at EOF.
                        TB.MoveNext()
                    Loop
                End If
                Call Carregar_Cores()
            ElseIf Me.txt_pesquisa.Text <> "" And Me.cmb_status.Text <> "" Then
                vContador = 0
                vSoma_Total = 0
                Me.lbl_qtde_projetos_em_aberto.Text = "0,00"
                Me.lbl_valores_projetos_em_aberto.Text = "0,00"
                Me.dbg_atendimento.Rows.Clear()
                If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = Conexao
                ' The status must match exactly the text in cmb_status, as well as meeting the
                ' name range.
                cmd.CommandText = "Select * from atendimento where nome_cliente >= ? and status = ? order by nome_cliente"
                cmd.Parameters.Append(cmd.CreateParameter("nome_cliente", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Me.txt_pesquisa.Text)), Me.txt_pesquisa.Text))
                cmd.Parameters.Append(cmd.CreateParameter("status", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Me.cmb_status.Text)), Me.cmb_status.Text))
                TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While TB.EOF = False
                        If vAtend_Venda = "Unico" Then
                            If vUsuario <> "GERENTE01" Then
                                If TB.Fields.Item("id_usuario").Value = vUsuario Or TB.Fields.Item("id_captador").Value = vUsuario Then
                                    Call Carrega_Linha_Pesquisa()
                                End If
                            Else
                                If TB.Fields.Item("ID_USUARIO").Value = vUsuario Or TB.Fields.Item("id_usuario").Value = "VENDEDOR01" Or TB.Fields.Item("id_usuario").Value = "VENDEDOR02" Or TB.Fields.Item("id_usuario").Value = "VENDEDOR03" Or TB.Fields.Item("id_usuario").Value = "VENDEDOR04" Then
                                    Call Carrega_Linha_Pesquisa()
                                End If
                            End If
                        Else
                            Call Carrega_Linha_Pesquisa()
                        End If
                        TB.MoveNext()
                    Loop
                End If
                ' Colours are applied only after the whole result has been added to the grid.
                Call Carregar_Cores()
            End If
        Catch ex As Exception
            MsgBox("Erro de conexão de . Tente novamente.", MsgBoxStyle.Information, "Informação.")
            frm_acesso.Carregar_Dados_Conexao()
        End Try
    End Sub
    ''' <summary>
    ''' This builds the same eleven cells as Carrega_Linha, so any change to the grid layout must be
    ''' made in both routines.
    ''' </summary>
    Private Sub Carrega_Linha_Pesquisa()
        On Error Resume Next
        Dim prow As New System.Windows.Forms.DataGridViewRow
        prow.CreateCells(dbg_atendimento)
        prow.Cells(0).Value = TB.Fields.Item("id_atendimento").Value
        prow.Cells(1).Value = TB.Fields.Item("id_usuario").Value
        prow.Cells(2).Value = TB.Fields.Item("nome_vendedor").Value
        prow.Cells(3).Value = Format(TB.Fields.Item("data_emissao").Value, "dd/MM/yyyy")
        prow.Cells(4).Value = TB.Fields.Item("nome_cliente").Value
        prow.Cells(5).Value = TB.Fields.Item("endereco").Value & "," & TB.Fields.Item("numero_cliente").Value
        prow.Cells(6).Value = TB.Fields.Item("telefone_01").Value
        prow.Cells(7).Value = Format(TB.Fields.Item("perspectiva_investimento").Value, "####0.00")
        prow.Cells(8).Value = TB.Fields.Item("status").Value ' Carregar cores de acordo com Status
        prow.Cells(9).Value = TB.Fields.Item("celular_01").Value
        prow.Cells(10).Value = TB.Fields.Item("interesse").Value

        If TB.Fields.Item("status").Value = "Aberto" Then
            vContador = vContador + 1
            vSoma_Total = vSoma_Total + TB.Fields.Item("perspectiva_investimento").Value
            Me.lbl_qtde_projetos_em_aberto.Text = vContador
            Me.lbl_valores_projetos_em_aberto.Text = Format(vSoma_Total, "##0.00")
        End If
        Me.dbg_atendimento.Rows.Add(prow)
    End Sub
    ''' <summary>
    ''' Passes the record id from column 0 of the current row to the sales form. With no current
    ''' row nothing is passed and the form stays open.
    ''' </summary>
    Private Sub dbg_atendimento_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_atendimento.CellMouseDoubleClick
        On Error Resume Next
        If dbg_atendimento.CurrentRow Is Nothing Then Exit Sub
        ' vPesquisa0 is set before the branch because the client form reads it through that shared
        ' variable.
        vPesquisa0 = dbg_atendimento.Item(0, Me.dbg_atendimento.CurrentRow.Index).Value
        ' vNome_Formulario names the calling form; any other value, including an empty one, sends
        ' the id to frm_cad_vender.
        If vNome_Formulario = "frm_cad_atendimento" Then
            frm_cad_atendimento.txt_id_atendimento.Text = vPesquisa0
            ' This form closes before Focus is called, so focus ends up on the caller's field.
            Me.Close()
            frm_cad_atendimento.txt_id_atendimento.Focus()
        ElseIf vNome_Formulario = "frm_cad_vendas" Then
            frm_cad_vendas.txt_atendimento.Text = vPesquisa0
            Me.Close()
            frm_cad_vendas.txt_atendimento.Focus()
        ElseIf vNome_Formulario = "frm_cad_cliente" Then
            ' The client screen takes the service call through vPesquisa0.
            frm_cad_cliente.Importar_Cliente_Atendimento()
            Me.Close()
        Else
            frm_cad_vender.TXT_ID_ATENDIMENTO.Text = vPesquisa0

            Me.Close()
            frm_cad_vender.TXT_ID_ATENDIMENTO.Focus()
        End If
        ' vNome_Formulario is cleared so the next opening does not reuse this caller. Under On
        ' Error Resume Next it is cleared even if an earlier step failed.
        vNome_Formulario = ""
    End Sub
    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        ' The search runs only on this button; leaving the search box does not start it.
        Call Pesquisar_Atendimentos()
    End Sub

    Private Sub dbg_atendimento_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_atendimento.CellContentClick

    End Sub
#End Region

End Class
