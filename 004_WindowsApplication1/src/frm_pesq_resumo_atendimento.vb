''' <summary>
''' Lets the user pick a salesperson or manager, a status and a date range, then lists that user's
''' matching atendimento records in dbg_resumo and totals their perspectiva_investimento. Load fills
''' the name combo from usuario. Leaving the combo, or pressing F4, resolves the chosen name into
''' txt_id_usuario, and the search reads that id and cmb_status to query atendimento. Every query
''' reuses the shared TB recordset and the Conexao connection. The search loop and CARREGAR_GRID
''' share TB's current row and vContador, so CARREGAR_GRID must run while TB sits on a record.
''' </summary>
Public Class frm_pesq_resumo_atendimento

    Private Sub frm_pesq_resumo_atendimento_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F4 does the same lookup-then-search as the button but also refreshes the user id first;
        ' Escape closes the form.
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Rotina_Pesquisar()
        ' Called directly so the id matches the combo text even when focus never left the combo
        ' before searching.
        Call cmb_nome_usuario_LostFocus(cmb_nome_usuario, EventArgs.Empty)
        Call bt_pesquisar_Click(bt_pesquisar, EventArgs.Empty)
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_resumo_atendimento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Carregar_Usuario()
        With dbg_resumo
            .AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
            ' Widths follow the six cell positions CARREGAR_GRID fills, in the same order.
            .Columns.Item(0).Width = 130
            .Columns.Item(1).Width = 75
            .Columns.Item(2).Width = 265
            .Columns.Item(3).Width = 70
            .Columns.Item(4).Width = 30
            .Columns.Item(5).Width = 80
        End With

    End Sub

    Private Sub Carregar_Usuario()
        '---------------------PREENCHENDO COMBOBOX----------------------------------
        '-------------------CONSULTANDO BANCO DE DADOS------------------------------
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' A client-side cursor is needed so RecordCount gives a real count for the check below.
        TB.Open("Select * from usuario where cargo = 'Vendedor' OR cargo = 'Gerente' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
        '------------------FECHAR BANCO DE DADOS--------------------------------
    End Sub

    ''' <summary>
    ''' The search needs txt_id_usuario, which is filled only here. If the name is not found, the
    ''' id is cleared.
    ''' </summary>
    Private Sub cmb_nome_usuario_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_usuario.LostFocus
        '------------------------CONSULTANDO BANCO DE DADOS USUÁRIO--------------------------------------
        If cmb_nome_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            cmd.CommandText = "Select * from usuario where nome = ?"
            ' The parameter size is the text's own length, so the whole typed name is sent.
            cmd.Parameters.Append(cmd.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_nome_usuario.Text), cmb_nome_usuario.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_usuario.Text = TB.Fields("id_usuario").Value
            Else
                txt_id_usuario.Text = ""
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Information, "Informação")
            End If
            TB.Close()
            '--------------------------FECHADO BANCO DE DADOS USUÁRIO----------------------------------------
        End If
    End Sub

    Private Sub cmb_nome_usuario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.SelectedIndexChanged

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        '------------------------CONSULTANDO BANCO DE DADOS USUÁRIO--------------------------------------
        If txt_id_usuario.Text <> "" Then
            ' Both an id and a status are required; if either is empty nothing runs and the grid
            ' keeps its old rows.
            If cmb_status.Text <> "" Then
                dbg_resumo.Rows.Clear()
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = Conexao
                cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                cmd.CommandText = "Select * from atendimento where id_usuario = ? and status = ?"
                cmd.Parameters.Append(cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_id_usuario.Text), txt_id_usuario.Text))
                cmd.Parameters.Append(cmd.CreateParameter("status", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_status.Text), cmb_status.Text))
                TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                vValor = 0
                If TB.RecordCount > 0 Then
                    ' Numbering starts at 1 and rises only for kept rows, so column 4 counts shown
                    ' rows, not fetched ones.
                    vContador = 1
                    vValor = 0
                    TB.MoveFirst()
                    Do While Not TB.EOF
                        ' Formatting to dd/MM/yyyy and converting back drops the time part, so the
                        ' check compares whole days and includes both end dates. Example: records
                        ' dated in, out and in range give grid numbers 1 and 2.
                        If CDate(Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")) >= dt_data_inicial.Value.Date And CDate(Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")) <= dt_data_final.Value.Date Then
                            Call CARREGAR_GRID()
                            vContador = vContador + 1
                            ' Only records inside the date range are added to the total.
                            vValor = vValor + TB.Fields("perspectiva_investimento").Value
                        End If
                        TB.MoveNext()
                    Loop

                End If
                ' Shows the sum with two decimals, for example 150.5 plus 200 gives "350.50", and
                ' "0.00" when nothing matched.
                txt_perspectiva_investimento.Text = Format(vValor, "#0.00")
                TB.Close()
                '--------------------------FECHADO BANCO DE DADOS USUÁRIO----------------------------------------
            End If
        End If
    End Sub

    Private Sub CARREGAR_GRID()
        '---------------carregar contatos dentro do grid-------------
        Dim linha As New DataGridViewRow
        ' CreateCells gives the row one cell per grid column, so indexes 0 to 5 exist only if the
        ' grid has at least six columns.
        linha.CreateCells(dbg_resumo)

        linha.Cells(0).Value = TB.Fields("id_usuario").Value
        linha.Cells(1).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
        linha.Cells(2).Value = TB.Fields("nome_cliente").Value
        linha.Cells(3).Value = (Format(TB.Fields("perspectiva_investimento").Value, "##0.00"))
        ' Holds the value vContador had before the search loop increments it, which is this row's
        ' position among the shown rows.
        linha.Cells(4).Value = vContador
        linha.Cells(5).Value = TB.Fields("ligar_em").Value

        dbg_resumo.Rows.Add(linha)
    End Sub

End Class
