' Runs an agenda form for sales. On load it sets up controls from the user's permissao row and
' fills dbg_venda_a with the user's sales inside a date window, colouring each row by how many of
' its venda_b items have a table value. Two buttons record a real-measure check and a
' project-revision value against a sale whose ID is padded to nine zeros. The routines share the
' module-level recordset TB, the sql string and the Conexao connection, so they run one at a time
' and each opens a new TB. Record and user text is passed through Texto_Sql before it goes into a
' SQL string.
Partial Public Class frm_agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns a field or text value into text for a single-quoted SQL literal. Nothing and DBNull
    ''' give an empty string. Backslashes are doubled, then single quotes, so a'b\c becomes a''b\\c.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Records the real-measure check for the sale in Txt_Id_Venda. Three combinations of
    ''' cheque_pre_recebido and contrato_ok set a warning, ask for confirmation and, after the
    ''' update, save that warning as an unresolved note. Any other combination, including both being
    ''' Sim, only does the update and saves no note.
    ''' </summary>
    Private Sub bt_conferencia_Click(sender As Object, e As EventArgs) Handles bt_conferencia.Click
        If Me.Txt_Id_Venda.Text <> "" Then
            ' Sale IDs are nine-character zero-padded text, so typing 123 searches for 000000123.
            ' The padded value is written back to the box, so later methods read it too.
            Me.Txt_Id_Venda.Text = Me.Txt_Id_Venda.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_venda = '" & Texto_Sql(Me.Txt_Id_Venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                If TB.Fields("cheque_pre_recebido").Value = "Nao" And TB.Fields("contrato_ok").Value = "Sim" Then
                    Me.txt_informacao.Text = "Não foi feita a liberação financeira desta venda. Informe-se com o responsável."
                    vPergunta = MsgBox("Deseja realmente fazer a conferência?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirma?")
                    ' Exit Sub skips the Close at the end of the method, so TB is closed here
                    ' first. Answering No leaves both the update and the note undone.
                    If vPergunta = vbNo Then TB.Close() : Exit Sub
                    ' The date update runs before the note is saved, and the note uses the warning
                    ' text just placed in txt_informacao.
                    Call Marcacao_Medida_Real()
                    Call Salvando_Anotacao()
                ElseIf TB.Fields("cheque_pre_recebido").Value = "Nao" And TB.Fields("contrato_ok").Value = "Nao" Then
                    Me.txt_informacao.Text = "O contrato desta venda e a liberação financeira ainda não estão ok. Informe-se com o responsável."
                    vPergunta = MsgBox("Deseja realmente fazer a conferência?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirma?")
                    If vPergunta = vbNo Then TB.Close() : Exit Sub
                    Call Marcacao_Medida_Real()
                    Call Salvando_Anotacao()
                ElseIf TB.Fields("cheque_pre_recebido").Value = "Sim" And TB.Fields("contrato_ok").Value = "Nao" Then
                    Me.txt_informacao.Text = "O contrato desta venda não esta ok. Informe-se com o responsável."
                    vPergunta = MsgBox("Deseja realmente fazer a conferência?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirma?")
                    If vPergunta = vbNo Then TB.Close() : Exit Sub
                    Call Marcacao_Medida_Real()
                    Call Salvando_Anotacao()
                Else
                    Call Marcacao_Medida_Real()
                End If
            End If
            ' Also reached when no venda_a row matched. In that case nothing is updated and no
            ' message is shown.
            TB.Close()
        Else
            MsgBox("Escolha o ID para fazer a conferência da medida real.", vbOKOnly + vbInformation, "Informação")
        End If
    End Sub
    Private Sub Salvando_Anotacao()
        ' Saves txt_informacao as a note for the sale, dated today as yyyy-MM-dd, under the
        ' current user, with resolvido set to 'Nao'.
        sql = "insert into anotacao (data_lancamento,id_usuario,anotacao,id_venda,resolvido) values " &
                   "('" & Format(Now(), "yyyy-MM-dd") & "', '" & Texto_Sql(vUsuario) & "', '" & Texto_Sql(Me.txt_informacao.Text) & "','" & Texto_Sql(Me.Txt_Id_Venda.Text) & "','Nao')"
        Conexao.Execute(sql)
    End Sub
    Private Sub Marcacao_Medida_Real()
        ' Sets today's date only on acompanhamento rows that match both the sale and the company
        ' chosen in frm_menu. If no row matches, nothing changes but the success message still
        ' appears.
        sql = "update acompanhamento set conferencia_medida_real = '" & Format(Now(), "yyyy-MM-dd") & "' where id_venda = '" & Texto_Sql(Me.Txt_Id_Venda.Text) & "' and id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'"
        Conexao.Execute(sql)
        MsgBox("Conferência de medida real informada.", vbOKOnly + vbInformation, "Informação.")
    End Sub

    ''' <summary>
    ''' Saves a revised value for one item (TxtIdInterno) of the sale and dates the project
    ''' revision. It then checks that item's table value and resets the item fields.
    ''' </summary>
    Private Sub bt_revisao_Click(sender As Object, e As EventArgs) Handles bt_revisao.Click
        If Me.Txt_Id_Venda.Text <> "" Then
            Me.Txt_Id_Venda.Text = Me.Txt_Id_Venda.Text.PadLeft(9, "0")
            If Me.TxtIdInterno.Text <> "" Then
                ' AndAlso stops the > 0 test from running on text that is not numeric. Empty text
                ' and 0 both go to the prompt.
                If IsNumeric(Me.TxtValorRevisado.Text) AndAlso Me.TxtValorRevisado.Text > 0 Then
                    ' Unlike Marcacao_Medida_Real, this update filters only by sale, so every
                    ' acompanhamento row for the sale gets the date.
                    sql = "update acompanhamento set revisao_projeto_real = '" & Format(Now(), "yyyy-MM-dd") & "' where id_venda = '" & Texto_Sql(Me.Txt_Id_Venda.Text) & "'"
                    Conexao.Execute(sql)
                    ' Writes the value with a dot as decimal separator so MySQL reads "1234,50" as 1234.50. CInt
                    ' raises an error if the internal ID is not numeric.
                    sql = "update venda_b set valor_revisado = '" & Texto_Sql(CDbl(Me.TxtValorRevisado.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)) & "', data_valor_revisado = '" & Format(Now(), "yyyy/MM/dd") & "', usuario_valor_revisado = '" & Texto_Sql(vUsuario) & "' where id_interno = '" & CInt(Me.TxtIdInterno.Text) & "'"
                    Conexao.Execute(sql)
                    MsgBox("Revisão de projeto real informada.", vbOKOnly + vbInformation, "Informação.")
                Else
                    MsgBox("Digite o novo valor revisado do ambiente.", vbOKOnly + vbInformation, "Informação.")
                    Me.TxtValorRevisado.Focus()
                End If
                ' Runs whether or not the value was saved. It reads the item back and warns when
                ' valor_promob is below valor_revisado, for example a table value of 1000 with
                ' 1200 revised.
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from venda_b where id_venda = '" & Texto_Sql(Me.Txt_Id_Venda.Text) & "' and id_interno = '" & CInt(Me.TxtIdInterno.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    If TB.Fields("valor_promob").Value < TB.Fields("valor_revisado").Value Then
                        MsgBox("Verifique o valor revisado. O valor DE TABELA não deve ser MENOR que o valor REVISADO.", vbOKOnly + vbInformation, "Informação.")
                    End If
                End If
                TB.Close()
                ' Clears only the item fields and keeps Txt_Id_Venda, so several items of the same
                ' sale can be revised one after another.
                Me.TxtIdInterno.Text = ""
                Me.TxtValorRevisado.Text = "0,00"
                Me.TxtIdInterno.Focus()
            Else
                MsgBox("Informe o Id Interno do ambiente.", vbOKOnly + vbInformation, "Infomação.")
                Me.TxtIdInterno.Focus()
            End If
        Else
            MsgBox("Escolha o ID para fazer a conferência da medida real.", vbOKOnly + vbInformation, "Informação")
        End If
    End Sub
    ''' <summary>
    ''' Order matters: the agenda filter runs on the widened date window before the permission
    ''' checks. Rotina_Configurar_Venda then sets vModelo_Venda before the sales grid is filled
    ''' last.
    ''' </summary>
    Private Sub frm_agenda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.txt_usuario.Text = vUsuario
        ' Label18 and dbg_produto_planejado are shown for one fixed user name only.
        If vUsuario = "FERNANDA" Then
            Me.Label18.Visible = True
            Me.dbg_produto_planejado.Visible = True
        Else
            Me.Label18.Visible = False
            Me.dbg_produto_planejado.Visible = False
        End If
        Me.dbg_agenda.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Moves the pickers 15 days back and 15 days forward from their starting values, giving a
        ' 30-day window.
        Me.Dt_Data_Inicial.Value = Me.Dt_Data_Inicial.Value.AddDays(-15)
        Me.Dt_Data_Final.Value = Me.Dt_Data_Final.Value.AddDays(15)
        Call Rotina_Filtrar()

        TBPesq1 = New ADODB.Recordset
        TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq1.Open("Select * from permissao where id_usuario = '" & Texto_Sql(vUsuario) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Stays in effect for the rest of the method. Errors from a missing permissao row or
        ' column are ignored, and the later steps, including the two final calls, still run.
        On Error Resume Next
        If TBPesq1.Fields("requisicao_compra").Value = "1" Then
            Me.bt_requisicao_compra.Enabled = True
        Else
            Me.bt_requisicao_compra.Enabled = False
        End If
        If TBPesq1.Fields("revisao_projeto").Value = "1" Then
            Me.bt_revisao.Enabled = True
        Else
            Me.bt_revisao.Enabled = False
        End If

        If TBPesq1.Fields("lanca_custo").Value = "1" Then
            Me.bt_lanca_custo.Enabled = True
        Else
            Me.bt_lanca_custo.Enabled = False
        End If
        ' With this permission both grids shrink from 450 to 239 pixels high, and the open service
        ' orders are loaded into dbg_astec.
        If TBPesq1.Fields("verifica_assistencia").Value = "1" Then
            Me.dbg_agenda.Size = New Size(495, 239)
            Me.dbg_venda_a.Size = New Size(398, 239)

            Me.dbg_astec.Visible = True
            Me.lbl_assistencia.Visible = True
            Call Carregar_Assistencias()
        Else
            Me.dbg_agenda.Size = New Size(495, 450)
            Me.dbg_venda_a.Size = New Size(398, 450)

            Me.dbg_astec.Visible = False
            Me.lbl_assistencia.Visible = False
        End If

        ' Without this permission the button is hidden, not disabled as the other buttons are.
        If TBPesq1.Fields("pesq_tit_agenda").Value = "1" Then
            Me.bt_pesq_tit_agenda.Enabled = True
        Else
            Me.bt_pesq_tit_agenda.Visible = False
        End If

        TBPesq1.Close()
        ' Reads vModelo_Venda from the menu's company.
        Call Rotina_Configurar_Venda()
        Call Rotina_Filtrar_Venda_Ambiente()
    End Sub


    ''' <summary>
    ''' Adds every open service order to dbg_astec, highest id_ordem first. Rows are added after any
    ''' already in the grid, which is not cleared here.
    ''' </summary>
    Private Sub Carregar_Assistencias()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from ordem_servico where status = 'Aberto' order by id_ordem desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                Dim objRow As New DataGridViewRow
                objRow.CreateCells(Me.dbg_astec)
                objRow.Cells(0).Value = TB.Fields("id_ordem").Value
                objRow.Cells(1).Value = TB.Fields("razao_social").Value
                objRow.Cells(2).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                objRow.Cells(3).Value = TB.Fields("id_usuario").Value
                objRow.Cells(4).Value = TB.Fields("telefone_1").Value
                objRow.Cells(5).Value = TB.Fields("endereco_entrega").Value


                Me.dbg_astec.Rows.Add(objRow)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Adds the same open orders to dbg_agenda with the fifth cell set to ASTEC.
    ''' Carregar_Cores_Astec looks for that marker to show these rows in green.
    ''' </summary>
    Private Sub Rotina_Filtrar_Astec()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from ordem_servico where status = 'Aberto' order by id_ordem desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                Dim objRow As New DataGridViewRow
                objRow.CreateCells(Me.dbg_agenda)
                objRow.Cells(0).Value = TB.Fields("id_ordem").Value
                objRow.Cells(1).Value = TB.Fields("razao_social").Value
                objRow.Cells(2).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                objRow.Cells(3).Value = TB.Fields("id_usuario").Value
                objRow.Cells(4).Value = "ASTEC"
                Me.dbg_agenda.Rows.Add(objRow)
                TB.MoveNext()
            End While
        End If
        TB.Close()
        Call Carregar_Cores_Astec()
    End Sub
    Private Sub Rotina_Configurar_Venda()
        If frm_menu.TXT_ID_EMPRESA.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The query comes from Criar_Comando with a ? placeholder and the company ID, so Open
            ' is given no connection argument.
            TB.Open(Criar_Comando("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' MoveFirst comes before On Error Resume Next, so an empty result raises an error
            ' here. After that point, a failed read of modelo_venda leaves vModelo_Venda as it
            ' was.
            TB.MoveFirst()
            On Error Resume Next
            vModelo_Venda = TB.Fields("modelo_venda").Value
            TB.Close()
        Else
            MsgBox("Escolha uma empresa.", vbInformation + vbOKOnly, "Informação")
        End If
    End Sub
    ''' <summary>
    ''' Reloads both the agenda and the sales grid using the current picker dates.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Rotina_Filtrar()
        Call Rotina_Filtrar_Venda_Ambiente()
    End Sub

    ''' <summary>
    ''' Rebuilds dbg_venda_a from the user's venda_a rows with orc_val 'ven'. vSoma_Total is reset
    ''' first so that filtering again does not add to the previous total.
    ''' </summary>
    Private Sub Rotina_Filtrar_Venda_Ambiente()
        Me.dbg_venda_a.Rows.Clear()
        vSoma_Total = 0
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where id_usuario = '" & Texto_Sql(vUsuario) & "' and orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                ' The date filter runs in code for each row. It compares data_venda with the
                ' picker dates formatted as dd-MM-yyyy text.
                If TB.Fields("data_venda").Value >= Format(Me.Dt_Data_Inicial.Value, "dd-MM-yyyy") And TB.Fields("data_venda").Value <= Format(Dt_Data_Final.Value, "dd-MM-yyyy") Then
                    Dim objRow As New DataGridViewRow
                    objRow.CreateCells(Me.dbg_venda_a)
                    objRow.Cells(0).Value = TB.Fields("id_venda").Value
                    objRow.Cells(1).Value = TB.Fields("razao_social").Value
                    objRow.Cells(2).Value = TB.Fields("quantidade_ambiente").Value
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' Counts the sale's venda_b rows with valor_promob above 10.
                    ' Carregar_Cores_Ambiente compares this count in cell 3 with
                    ' quantidade_ambiente in cell 2.
                    TBPesq.Open("Select * from venda_b where id_venda = '" & Texto_Sql(TB.Fields("id_venda").Value) & "' and valor_promob > '" & "10" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    objRow.Cells(3).Value = TBPesq.RecordCount
                    TBPesq.Close()
                    objRow.Cells(4).Value = Format(TB.Fields("total_geral").Value, "#0.00")
                    ' Only rows inside the date window add to the total that is shown in
                    ' lbl_total_venda_bruta.
                    vSoma_Total = vSoma_Total + TB.Fields("total_geral").Value
                    Me.dbg_venda_a.Rows.Add(objRow)
                End If
                TB.MoveNext()
            End While
        End If
        Me.lbl_total_venda_bruta.Text = Format(vSoma_Total, "#0.00")
        Call Carregar_Cores_Ambiente()
    End Sub
    Private Sub Carregar_Cores_Ambiente()
        ' Colours cell 3 red with yellow text when the count is 0, yellow when it is below
        ' quantidade_ambiente and green when it is equal. For example, 2 of 3 shows yellow, and a
        ' count above the quantity keeps the default style.
        For I As Integer = 0 To Me.dbg_venda_a.RowCount - 1
            If CDbl(Me.dbg_venda_a.Rows(I).Cells(3).Value) = 0 Then
                Me.dbg_venda_a.Rows(I).Cells(3).Style.BackColor = Color.Red
                Me.dbg_venda_a.Rows(I).Cells(3).Style.ForeColor = Color.Yellow
            ElseIf CDbl(Me.dbg_venda_a.Rows(I).Cells(3).Value) < CDbl(Me.dbg_venda_a.Rows(I).Cells(2).Value) Then
                Me.dbg_venda_a.Rows(I).Cells(3).Style.BackColor = Color.Yellow
                Me.dbg_venda_a.Rows(I).Cells(3).Style.ForeColor = Color.Black
            ElseIf CDbl(Me.dbg_venda_a.Rows(I).Cells(3).Value) = CDbl(Me.dbg_venda_a.Rows(I).Cells(2).Value) Then
                Me.dbg_venda_a.Rows(I).Cells(3).Style.BackColor = Color.Green
                Me.dbg_venda_a.Rows(I).Cells(3).Style.ForeColor = Color.Black
            End If
        Next
    End Sub

    Private Sub Carregar_Cores_Astec()
        For I As Integer = 0 To Me.dbg_agenda.RowCount - 1
            ' Only rows marked ASTEC by Rotina_Filtrar_Astec turn green. Other agenda rows keep
            ' their style.
            If Me.dbg_agenda.Rows(I).Cells(4).Value = "ASTEC" Then
                Me.dbg_agenda.Rows(I).DefaultCellStyle.ForeColor = Color.Green
            End If
        Next
    End Sub

End Class
