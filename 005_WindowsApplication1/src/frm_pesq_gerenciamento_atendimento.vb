''' <summary>
''' Searches customer service records (atendimento), filtering by status, salesperson, company
''' range, contact type and emission date. It lists the matches in a grid with counts and value
''' totals per status, shows a record's follow-up history on double-click, and deletes a record by
''' id. Combo boxes filled on load let the user pick a salesperson and a company, and their
''' LostFocus handlers turn each choice into the id fields that bt_pesquisar_Click binds as query
''' parameters. The search opens the shared recordset TB, Carregar_Grid reads it and calls
''' Carregar_Cores, and the click handler then closes it, so Carregar_Grid only works while TB is
''' open.
''' </summary>
Public Class frm_pesq_gerenciamento_atendimento

    Private Sub frm_pesq_gerenciamento_atendimento_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Carregar_Vendedor()
        dbg_atendimento.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray()
        dbg_acompanhamento.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray()

        ' Moves the start date back 30 days from whatever the designer set, so the default search
        ' window ends on the final date picker's value.
        dt_data_inicial.Value = dt_data_inicial.Value.AddDays(-30)

        'carregar empresa
        cmb_empresa.Items.Add("")

        ' TB is shared with Carregar_Vendedor, the user lookup and the search, so each of them
        ' opens a fresh recordset and closes it before the next one uses it.
        TB = New ADODB.Recordset

        ' A client-side cursor is what makes RecordCount return a real count here; the RecordCount
        ' > 0 checks throughout the form depend on it.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF

                ' Once this runs, any later runtime error in this procedure skips to the next
                ' statement, so a bad company row is dropped instead of stopping the load.
                On Error Resume Next
                cmb_empresa.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop

        End If
        TB.Close()

        'fim carregar empresa
    End Sub
    Private Sub Carregar_Vendedor()


        TB = New ADODB.Recordset

        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' In SQL, AND binds tighter than OR, so this filter only requires funcionario_ativo =
        ' 'Sim' for Captador rows, not for Vendedor or Gerente rows.
        TB.Open("Select * from usuario where cargo = 'Vendedor' or cargo = 'Gerente' or cargo = 'Captador' and funcionario_ativo = 'Sim' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF

                ' This re-check is what keeps inactive salespeople and managers out of the combo
                ' box, whatever the SQL filter returns.
                If TB.Fields("funcionario_ativo").Value = "Sim" Then

                    cmb_usuario.Items.Add(TB.Fields("nome").Value)

                End If


                TB.MoveNext()

            Loop
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Builds a parameterised text command on Conexao, appending one varchar input parameter per
    ''' value in call order to match the ? markers positionally.
    ''' </summary>
    Private Function Criar_Comando(ByVal sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        For Each valor As String In valores
            ' The declared size is the value's length, but never less than 1. For example, "abc"
            ' gets size 3 and an empty combo text gets size 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Resolves the typed or selected salesperson name to its id_usuario and stores it in
    ''' txt_usuario, which bt_pesquisar_Click uses to choose its query.
    ''' </summary>
    Private Sub cmb_usuario_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_usuario.LostFocus
        If cmb_usuario.Text <> "" Then


            ' Clears any history shown for a previously selected record before the salesperson
            ' changes.
            dbg_acompanhamento.Rows.Clear()

            TB = New ADODB.Recordset

            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from usuario where nome = ?", cmb_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                On Error Resume Next
                ' An error here, such as a null id, is skipped under the line above, leaving
                ' txt_usuario as it was.
                If TB.Fields("id_usuario").Value <> "" Then
                    txt_usuario.Text = TB.Fields("id_usuario").Value

                End If

            Else
                ' When no user matches, the id is blanked so a later search runs without the
                ' salesperson filter, and focus returns to the combo for another try.
                MsgBox("Registro não encontrado.", MsgBoxStyle.RetryCancel, "Erro na escolha.")
                txt_usuario.Text = ""

                cmb_usuario.Focus()

            End If
            TB.Close()

        Else
            txt_usuario.Text = ""
        End If
    End Sub

    Private Sub cmb_usuario_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb_usuario.SelectedIndexChanged


    End Sub

    Private Sub bt_usuario_Click(sender As System.Object, e As System.EventArgs) Handles bt_usuario.Click

    End Sub
    ''' <summary>
    ''' Fills dbg_atendimento from the open TB and recomputes the per-status counters and value
    ''' totals. Callers must open TB first and close it afterwards.
    ''' </summary>
    Private Sub Carregar_Grid()
        'Grid atendimento
        txt_atendimento_aberto.Text = "0,00"
        txt_atendimento_fechado.Text = "0,00"
        txt_atendimento_perdido.Text = "0,00"
        txt_perspectiva_investimento.Text = "0,00"
        txt_perspectiva_fechado.Text = "0,00"
        txt_perspectiva_perdido.Text = "0,00"
        dbg_atendimento.Rows.Clear()
        ' With no records the totals keep their "0,00" text; otherwise the counters restart at
        ' integer 0 so CInt can add to them.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vContador = 1
            txt_atendimento_aberto.Text = 0
            txt_atendimento_fechado.Text = 0
            txt_atendimento_perdido.Text = 0
            txt_total_atendimento.Text = "0"
            Do While Not TB.EOF

                ' Only records that pass this comparison of data_emissao against both date pickers
                ' (formatted as dd-MM-yyyy) are added to the grid and counted.
                If TB.Fields("data_emissao").Value >= Format(dt_data_inicial.Value, "dd-MM-yyyy") And TB.Fields("data_emissao").Value <= Format(dt_data_final.Value, "dd-MM-yyyy") Then
                    Dim linha As New DataGridViewRow

                    ' From here on, a field that fails to read or format skips its statement, so
                    ' the row is still added with that cell left unset.
                    On Error Resume Next

                    linha.CreateCells(dbg_atendimento)
                    linha.Cells(0).Value = vContador
                    linha.Cells(1).Value = TB.Fields("id_atendimento").Value
                    linha.Cells(2).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                    linha.Cells(3).Value = TB.Fields("nome_cliente").Value & "-" & TB.Fields("id_cliente").Value
                    linha.Cells(4).Value = TB.Fields("bairro").Value
                    linha.Cells(5).Value = TB.Fields("como_conheceu").Value
                    linha.Cells(6).Value = TB.Fields("nome_vendedor").Value
                    linha.Cells(7).Value = TB.Fields("telefone_01").Value
                    linha.Cells(8).Value = TB.Fields("nome_condominio").Value
                    linha.Cells(9).Value = TB.Fields("cidade_cliente").Value
                    linha.Cells(10).Value = TB.Fields("contato").Value
                    linha.Cells(11).Value = TB.Fields("interesse").Value
                    linha.Cells(12).Value = TB.Fields("descricao").Value
                    ' Columns 6 and 13 both receive nome_vendedor, and columns 2 and 14 both
                    ' receive data_emissao.
                    linha.Cells(13).Value = TB.Fields("nome_vendedor").Value
                    linha.Cells(14).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                    linha.Cells(15).Value = Format(TB.Fields("data_medida").Value, "dd/MM/yyyy")
                    linha.Cells(16).Value = Format(TB.Fields("data_apresentacao").Value, "dd/MM/yyyy")

                    linha.Cells(17).Value = Format(TB.Fields("perspectiva_investimento").Value, "#####0.00")
                    linha.Cells(18).Value = TB.Fields("nome_arquiteto").Value
                    linha.Cells(19).Value = TB.Fields("status").Value
                    linha.Cells(20).Value = TB.Fields("cmb_perdido").Value
                    linha.Cells(21).Value = TB.Fields("motivo_fechamento").Value
                    linha.Cells(22).Value = TB.Fields("id_empresa").Value


                    dbg_atendimento.Rows.Add(linha)

                    ' The three status checks are independent; a status other than Aberto, Fechado
                    ' or Perdido adds a grid row but changes no counter.
                    If TB.Fields("status").Value = "Aberto" Then
                        txt_atendimento_aberto.Text = CInt(txt_atendimento_aberto.Text) + 1
                        txt_perspectiva_investimento.Text = Format(CDbl(txt_perspectiva_investimento.Text) + TB.Fields("perspectiva_investimento").Value, "###0.00")
                    End If

                    If TB.Fields("status").Value = "Fechado" Then
                        txt_atendimento_fechado.Text = CInt(txt_atendimento_fechado.Text) + 1
                        ' The closed total adds valor_comercializado, while the open and lost
                        ' totals add perspectiva_investimento.
                        txt_perspectiva_fechado.Text = Format(CDbl(txt_perspectiva_fechado.Text) + TB.Fields("valor_comercializado").Value, "###0.00")
                    End If

                    If TB.Fields("status").Value = "Perdido" Then
                        txt_atendimento_perdido.Text = CInt(txt_atendimento_perdido.Text) + 1
                        txt_perspectiva_perdido.Text = Format(CDbl(txt_perspectiva_perdido.Text) + TB.Fields("perspectiva_investimento").Value, "###0.00")
                    End If


                End If

                TB.MoveNext()
                ' The counter advances for every record read, including skipped ones, so column 0
                ' shows the record's position in TB, not its row number in the grid. For example,
                ' if the 2nd record is skipped, the grid shows 1, 3.
                vContador = vContador + 1

            Loop
        End If

        ' The total is the sum of the three status counters, so records with any other status are
        ' shown but left out of it.
        txt_total_atendimento.Text = CInt(txt_atendimento_aberto.Text) + CInt(txt_atendimento_fechado.Text) + CInt(txt_atendimento_perdido.Text)
        Call Carregar_Cores()
    End Sub
    ''' <summary>
    ''' Colours each grid row's text by the value in its "situacao" column; any value other than the
    ''' four listed keeps the default colour.
    ''' </summary>
    Private Sub Carregar_Cores()
        Dim lContador, lLinha As Integer


        lContador = 0
        lLinha = dbg_atendimento.RowCount - 1

        For lContador = 0 To lLinha

            If dbg_atendimento.Rows.Item(lContador).Cells("situacao").Value = "Fechado" Then
                dbg_atendimento.Rows(lContador).DefaultCellStyle.ForeColor = System.Drawing.Color.Green
            ElseIf dbg_atendimento.Rows.Item(lContador).Cells("situacao").Value = "Aberto" Then
                dbg_atendimento.Rows(lContador).DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
            ElseIf dbg_atendimento.Rows.Item(lContador).Cells("situacao").Value = "Perdido" Then
                dbg_atendimento.Rows(lContador).DefaultCellStyle.ForeColor = System.Drawing.Color.Red
            ElseIf dbg_atendimento.Rows.Item(lContador).Cells("situacao").Value = "Espera" Then
                dbg_atendimento.Rows(lContador).DefaultCellStyle.ForeColor = System.Drawing.Color.Brown
            End If


        Next

    End Sub
    Private Sub dbg_atendimento_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_atendimento.CellContentClick

    End Sub

    ''' <summary>
    ''' Column 1 holds id_atendimento, so this double-click and the row-header double-click below
    ''' both load the history of the current row.
    ''' </summary>
    Private Sub dbg_atendimento_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_atendimento.CellContentDoubleClick
        vPesquisa0 = ""
        vPesquisa0 = dbg_atendimento.Item(1, dbg_atendimento.CurrentRow.Index).Value
        Call Carregar_Acompanhamento()
    End Sub

    Private Sub dbg_atendimento_RowHeaderMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_atendimento.RowHeaderMouseDoubleClick
        vPesquisa0 = ""
        vPesquisa0 = dbg_atendimento.Item(1, dbg_atendimento.CurrentRow.Index).Value
        Call Carregar_Acompanhamento()
    End Sub

    ''' <summary>
    ''' Lists the history entries for the record id in vPesquisa0. It uses TBPesq rather than TB, so
    ''' it does not disturb the recordset the search uses.
    ''' </summary>
    Private Sub Carregar_Acompanhamento()

        dbg_acompanhamento.Rows.Clear()

        TBPesq = New ADODB.Recordset

        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Criar_Comando("Select * from historico_atendimento where id_atendimento = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()

            Do While Not TBPesq.EOF

                Dim linha As New DataGridViewRow

                On Error Resume Next

                linha.CreateCells(dbg_acompanhamento)
                linha.Cells(0).Value = Format(TBPesq.Fields("data_lancamento").Value, "dd-MM-yyyy")
                linha.Cells(1).Value = TBPesq.Fields("comentario").Value


                dbg_acompanhamento.Rows.Add(linha)

                TBPesq.MoveNext()


            Loop
        End If
        TBPesq.Close()
    End Sub

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Chooses one of four queries depending on whether a status and a salesperson id are set.
    ''' Every branch filters by company range and by tipo_contato, including when the contact-type
    ''' combo is empty.
    ''' </summary>
    Private Sub bt_pesquisar_Click(sender As System.Object, e As System.EventArgs) Handles bt_pesquisar.Click

        ' Empty company bounds default to 001 and 999. The bounds are compared as text, which
        ' works because the LostFocus handlers pad ids to three digits: "7" becomes "007", which
        ' falls between "001" and "999".
        If txt_empresa_inicial.Text = "" Then
            txt_empresa_inicial.Text = "001"
        End If

        If txt_empresa_final.Text = "" Then
            txt_empresa_final.Text = "999"
        End If

        TB = New ADODB.Recordset

        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        If cmb_status.Text <> "" And txt_usuario.Text = "" Then

            TB.Open(Criar_Comando("Select * from atendimento where status = ? and id_empresa >= ? and id_empresa <= ? and tipo_contato= ?", cmb_status.Text, txt_empresa_inicial.Text, txt_empresa_final.Text, cmb_tipo_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Call Carregar_Grid()
        Else

            If cmb_status.Text = "" And txt_usuario.Text <> "" Then

                ' The same id is passed twice because each ? needs its own parameter, so a record
                ' matches when the user is either its salesperson or its captador.
                TB.Open(Criar_Comando("Select * from atendimento where (id_usuario = ? or id_captador = ?) and id_empresa >= ? and id_empresa <= ? and tipo_contato = ?", txt_usuario.Text, txt_usuario.Text, txt_empresa_inicial.Text, txt_empresa_final.Text, cmb_tipo_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
                Call Carregar_Grid()
            Else

                If cmb_status.Text <> "" And txt_usuario.Text <> "" Then

                    TB.Open(Criar_Comando("Select * from atendimento where status = ? and (id_usuario = ? or id_captador = ?) and id_empresa >= ? and id_empresa <= ? and tipo_contato = ?", cmb_status.Text, txt_usuario.Text, txt_usuario.Text, txt_empresa_inicial.Text, txt_empresa_final.Text, cmb_tipo_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    Call Carregar_Grid()
                Else
                    TB.Open(Criar_Comando("Select * from atendimento where id_empresa >= ? and id_empresa <= ? and tipo_contato = ?", txt_empresa_inicial.Text, txt_empresa_final.Text, cmb_tipo_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    Call Carregar_Grid()

                End If
            End If
        End If
        ' TB is closed only after Carregar_Grid has read it; closing it first would leave the grid
        ' with nothing to read.
        TB.Close()
    End Sub

    Private Sub txt_empresa_inicial_LostFocus(sender As Object, e As System.EventArgs) Handles txt_empresa_inicial.LostFocus
        If txt_empresa_inicial.Text <> "" Then

            ' Pads the id to three digits with leading zeros so the text comparison against
            ' id_empresa orders correctly. A value already three or more characters long is
            ' unchanged.
            txt_empresa_inicial.Text = txt_empresa_inicial.Text.PadLeft(3, "0")

            Exit Sub
        End If
    End Sub

    Private Sub txt_empresa_final_LostFocus(sender As Object, e As System.EventArgs) Handles txt_empresa_final.LostFocus
        If txt_empresa_final.Text <> "" Then

            txt_empresa_final.Text = txt_empresa_final.Text.PadLeft(3, "0")

            Exit Sub
        End If
    End Sub

    Private Sub txt_empresa_final_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_empresa_final.TextChanged

    End Sub

    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub txt_atendimento_excluir_LostFocus(sender As Object, e As System.EventArgs) Handles txt_atendimento_excluir.LostFocus

        If txt_atendimento_excluir.Text <> "" Then
            ' Pads to six digits, for example "42" becomes "000042", so the typed number matches
            ' the stored id_atendimento text in the delete.
            txt_atendimento_excluir.Text = txt_atendimento_excluir.Text.PadLeft(6, "0")
        End If
    End Sub


    Private Sub txt_atendimento_excluir_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_atendimento_excluir.TextChanged

    End Sub

    ''' <summary>
    ''' Deletes the atendimento whose id is typed, after a Yes/No confirmation. The grid is not
    ''' reloaded, so the row remains visible until the next search.
    ''' </summary>
    Private Sub bt_excluir_Click(sender As System.Object, e As System.EventArgs) Handles bt_excluir.Click
        If txt_atendimento_excluir.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir o registro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirma?")

            ' Answering No clears the id box and leaves the database unchanged.
            If vPergunta = vbNo Then
                txt_atendimento_excluir.Text = ""
                Exit Sub
            End If

            Criar_Comando("Delete from atendimento where id_atendimento = ?", txt_atendimento_excluir.Text).Execute()

            MsgBox("Registro excluido.", MsgBoxStyle.Information, "Informação.")
            txt_atendimento_excluir.Text = ""
        End If

    End Sub


    Private Sub Label7_Click(sender As Object, e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub Label6_Click(sender As System.Object, e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label5_Click(sender As System.Object, e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub txt_perspectiva_investimento_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_perspectiva_investimento.TextChanged

    End Sub

    Private Sub txt_atendimento_aberto_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_atendimento_aberto.TextChanged

    End Sub

    Private Sub Panel3_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub


    Private Sub txt_empresa_inicial_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_empresa_inicial.TextChanged

    End Sub

    ''' <summary>
    ''' Picking a company sets both range bounds to its id so the search covers that single company.
    ''' Clearing the combo restores the full 001–999 range.
    ''' </summary>
    Private Sub cmb_empresa_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_empresa.LostFocus

        If cmb_empresa.Text <> "" Then

            TBPesq = New ADODB.Recordset

            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from empresa where razao_social = ?", cmb_empresa.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TBPesq.RecordCount > 0 Then

                On Error Resume Next
                ' If id_empresa cannot be read, both assignments are skipped under the error
                ' handler above and the bounds keep their previous values.
                txt_empresa_inicial.Text = TBPesq.Fields("id_empresa").Value
                txt_empresa_final.Text = TBPesq.Fields("id_empresa").Value

            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")

            End If
            TBPesq.Close()
        Else

            txt_empresa_inicial.Text = "001"
            txt_empresa_final.Text = "999"

        End If



    End Sub

    Private Sub cmb_empresa_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb_empresa.SelectedIndexChanged


    End Sub

    Private Sub Label13_Click(sender As System.Object, e As System.EventArgs) Handles Label13.Click

    End Sub

    ''' <summary>
    ''' Opens frm_pesq_concorrente without closing this form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        frm_pesq_concorrente.Show()
    End Sub
End Class
