' Builds a purchasing and follow-up agenda: ADODB queries fill separate DataGridViews with
' unplanned sale items, open service orders, unpurchased requisition lines, birthday customers and
' sales still without feedback, and colour each row by its status. All queries share the recordset
' variables TB and TBPesq and the connection Conexao. The grid handlers store the chosen row's
' keys in the shared vPesquisa0–vPesquisa3 variables, and the buttons and other forms read them
' later, so a row must be clicked before the button that acts on it. Load fills the first three
' grids; buttons refresh them or fill the others.
Imports ADODB

Public Class frm_agenda_compra

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Rotina_Filtrar_Produtos()

    End Sub

    ''' <summary>
    ''' Lists venda_b lines that are sold but neither planned nor given a supplier order number.
    ''' Column 5 keeps id_interno, which the double-click handler reads to hide a line. After
    ''' loading, the rows are coloured by the authorisation value in column 4.
    ''' </summary>
    Private Sub Rotina_Filtrar_Produtos()

        ' Rows are cleared first because this routine also runs after a line is hidden, and the
        ' grid would otherwise hold duplicates.
        dbg_produto_planejado.Rows.Clear()

        TB = New Recordset
        ' A client-side cursor gives a real RecordCount; without it, ADO can report -1 and the ">
        ' 0" test would skip loading.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' The filter requires an empty numero_pedido_fornecedor, so any line that gets a number
        ' (including the '999999' written on double-click) drops out on the next refresh.
        TB.Open("Select * from venda_b where produto_planejado = 'Nao' and numero_pedido_fornecedor = '' and orc_val = 'ven'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                Dim DBG As New DataGridViewRow
                DBG.CreateCells(dbg_produto_planejado)

                DBG.Cells(0).Value = TB.Fields("id_venda").Value
                DBG.Cells(1).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                DBG.Cells(2).Value = TB.Fields("descricao_produto").Value
                ' "##0.00" always shows two decimals, so a quantity of 3 becomes 3.00 and 1234.5
                ' becomes 1234.50, using the culture's decimal separator.
                DBG.Cells(3).Value = Format(TB.Fields("quantidade").Value, "##0.00")
                DBG.Cells(4).Value = TB.Fields("autorizado_compra").Value
                DBG.Cells(5).Value = TB.Fields("id_interno").Value
                dbg_produto_planejado.Rows.Add(DBG)
                TB.MoveNext()
            Loop
        End If
        ' Rows with "Nao" turn red and rows with "Sim" turn green; any other value keeps the
        ' default colour. Once On Error Resume Next runs it stays active for the rest of the
        ' routine, so a comparison that fails is skipped and the loop goes on.
        For Indice = 0 To dbg_produto_planejado.RowCount - 1
            On Error Resume Next

            If dbg_produto_planejado.Rows(Indice).Cells(4).Value = "Nao" Then
                dbg_produto_planejado.Rows.Item(Indice).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_produto_planejado.Rows(Indice).Cells(4).Value = "Sim" Then
                dbg_produto_planejado.Rows.Item(Indice).DefaultCellStyle.ForeColor = Color.Green
            End If

        Next

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The shared form name is set before the search form is shown as an MDI child of frm_menu.
        vNome_Formulario = "frm_agenda_compra"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
    End Sub

    ''' <summary>
    ''' Opens the printed sale for the typed id using the sale's own company. The menu's company
    ''' field is saved in vPesquisa1, replaced by venda_a.ID_empresa, and restored after the report
    ''' form is shown.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If txt_id_venda.Text <> "" Then
            'pesquisa da loja desta venda
            vPesquisa1 = frm_menu.TXT_ID_EMPRESA.Text
            ' Ids are stored as nine-digit zero-padded text, so typing 42 searches for 000000042.
            vPesquisa0 = txt_id_venda.Text.PadLeft(9, "0")
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            Dim cmd_venda As New Command
            cmd_venda.ActiveConnection = Conexao
            cmd_venda.CommandText = "select * from venda_a where id_venda = ?"
            ' A varchar parameter needs a size of at least 1, so Math.Max keeps an empty value
            ' from giving size 0.
            cmd_venda.Parameters.Append(cmd_venda.CreateParameter("id_venda", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vPesquisa0)), vPesquisa0))
            TB.Open(cmd_venda, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' If no sale matches, the company field keeps its current value and the report still
            ' opens for that id.
            If TB.RecordCount > 0 Then
                frm_menu.TXT_ID_EMPRESA.Text = TB.Fields("ID_empresa").Value
            End If
            TB.Close()

            ' The shared vModelo_Venda chooses the report form; any other value shows nothing, but
            ' the company field is still restored.
            If vModelo_Venda = "MPlanej" Or vModelo_Venda = "MPlanejRS" Then
                frm_rel_cad_venda.Show()
            ElseIf vModelo_Venda = "MPlanej1" Then
                frm_rel_cad_venda1.Show()
            ElseIf vModelo_Venda = "MPlanejLg" Then
                frm_rel_cad_venda_logo.Show()
            ElseIf vModelo_Venda = "Comercial" Then
                frm_rel_cad_venda_comercial.Show()
            ElseIf vModelo_Venda = "GranMarm" Then
                frm_rel_cad_vendas_GranMarm.Show()
            End If
            frm_menu.TXT_ID_EMPRESA.Text = vPesquisa1
        Else
            MsgBox("Informe um código para pesquisa.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Service-order rows alternate with light grey unless the type colouring below sets a
    ''' background.
    ''' </summary>
    Private Sub frm_agenda_compra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dbg_astec.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Call Rotina_Filtrar_Produtos()

        Call Rotina_Filtrar_Astec()

        Call Rotina_Filtrar_Requisicao()

        ' The sales-date picker is moved one day back from the value it held at load. By default,
        ' Button4 then lists sales from that earlier day onward.
        dt_data_venda.Value = dt_data_venda.Value.AddDays(-1)

    End Sub

    ''' <summary>
    ''' Lists requisition lines not yet bought. Columns 2 (id_venda) and 3 (id_ambiente) are the
    ''' values the double-click handler passes on to bt_produto_comprado.
    ''' </summary>
    Private Sub Rotina_Filtrar_Requisicao()

        dbg_requisicao.Rows.Clear()

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from requisicao_compra_b where produto_comprado = 'Nao'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                Dim DBG As New DataGridViewRow
                ' Inside the loop, a field that is missing or can't be assigned is skipped, and
                ' the row is still added with that cell empty.
                On Error Resume Next
                DBG.CreateCells(dbg_requisicao)
                DBG.Cells(0).Value = TB.Fields("id_interno").Value
                DBG.Cells(1).Value = TB.Fields("cod_requisicao").Value
                DBG.Cells(2).Value = TB.Fields("id_venda").Value
                DBG.Cells(3).Value = TB.Fields("id_ambiente").Value
                DBG.Cells(4).Value = Format(TB.Fields("quantidade").Value, "##0.00")
                DBG.Cells(5).Value = TB.Fields("descricao").Value
                DBG.Cells(6).Value = TB.Fields("produto_comprado").Value
                DBG.Cells(7).Value = TB.Fields("nome_causador").Value
                DBG.Cells(8).Value = TB.Fields("nome_fornecedor").Value
                dbg_requisicao.Rows.Add(DBG)
                TB.MoveNext()
            Loop
        End If

        ' Any value other than "Sim" turns the row red. The ElseIf is reached only for "Sim",
        ' which always differs from "Não", so those rows turn green.
        For Indice = 0 To dbg_requisicao.RowCount - 1

            If dbg_requisicao.Rows(Indice).Cells(6).Value <> "Sim" Then
                dbg_requisicao.Rows.Item(Indice).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_requisicao.Rows(Indice).Cells(6).Value <> "Não" Then
                dbg_requisicao.Rows.Item(Indice).DefaultCellStyle.ForeColor = Color.Green
            End If

        Next

    End Sub

    ''' <summary>
    ''' Lists open service orders, newest first. The grid isn't cleared here, and in this form the
    ''' routine runs only from Load.
    ''' </summary>
    Private Sub Rotina_Filtrar_Astec()

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from ordem_servico where status = 'Aberto' order by id_ordem desc", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim DBG As Windows.Forms.DataGridViewRow
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                On Error Resume Next
                DBG = New DataGridViewRow
                DBG.CreateCells(dbg_astec)

                DBG.Cells(0).Value = TB.Fields("id_ordem").Value
                DBG.Cells(1).Value = TB.Fields("razao_social").Value
                DBG.Cells(2).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                DBG.Cells(3).Value = TB.Fields("id_usuario").Value
                DBG.Cells(4).Value = TB.Fields("telefone_1").Value

                TBPesq = New Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                ' A second query per order collects the assembly teams of the order's sale from
                ' montagem.
                TBPesq.Open("Select * from montagem where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    Dim vAux_Pesquisa As String = ""

                    Do While Not TBPesq.EOF
                        ' Each team id gets a leading slash, so teams 3 and 7 give "/3/7". With no
                        ' montagem rows, cell 5 stays empty.
                        vAux_Pesquisa = vAux_Pesquisa & "/" & TBPesq.Fields("id_equipe").Value
                        TBPesq.MoveNext()
                    Loop
                    DBG.Cells(5).Value = vAux_Pesquisa
                End If

                DBG.Cells(6).Value = TB.Fields("defeito").Value
                ' Last-contact date and day count are filled only when func_ultimo_contato is not
                ' empty; otherwise cells 7 and 8 stay blank.
                If TB.Fields("func_ultimo_contato").Value <> "" Then

                    DBG.Cells(7).Value = Format(TB.Fields("ultimo_contato").Value, "dd/MM/yyyy")
                    ' Both dates are cut to their day and turned back into Date, so time of day is
                    ' ignored. A contact 10 calendar days before dt_now's date gives 10.
                    Dim dt_atual As Date = Format(dt_now.Value, "dd/MM/yyyy")
                    Dim dt_ultimo As Date = Format(TB.Fields("ultimo_contato").Value, "dd/MM/yyyy")
                    Dim vDif_Dias As Long
                    vDif_Dias = DateDiff(DateInterval.Day, dt_ultimo, dt_atual)
                    DBG.Cells(8).Value = vDif_Dias
                End If

                DBG.Cells(9).Value = TB.Fields("modelo_os").Value

                dbg_astec.Rows.Add(DBG)
                TB.MoveNext()
            Loop
        End If

        ' The background colour follows modelo_os in column 9: AsTec white, AsMont sky blue, AsFin
        ' orange, AsEsp cyan and AsOrc violet. Other values keep the alternating default.
        For Indice = 0 To dbg_astec.RowCount - 1
            On Error Resume Next
            If dbg_astec.Rows(Indice).Cells(9).Value = "AsTec" Then
                dbg_astec.Rows.Item(Indice).DefaultCellStyle.BackColor = Color.White

            Else
                If dbg_astec.Rows(Indice).Cells(9).Value = "AsMont" Then
                    dbg_astec.Rows.Item(Indice).DefaultCellStyle.BackColor = Color.SkyBlue

                Else
                    If dbg_astec.Rows(Indice).Cells(9).Value = "AsFin" Then
                        dbg_astec.Rows.Item(Indice).DefaultCellStyle.BackColor = Color.Orange
                    Else
                        If dbg_astec.Rows(Indice).Cells(9).Value = "AsEsp" Then
                            dbg_astec.Rows.Item(Indice).DefaultCellStyle.BackColor = Color.Cyan

                        Else
                            If dbg_astec.Rows(Indice).Cells(9).Value = "AsOrc" Then
                                dbg_astec.Rows.Item(Indice).DefaultCellStyle.BackColor = Color.Violet
                            End If

                        End If
                    End If

                End If
            End If
            ' This test reads the same column 9 (modelo_os) as the background test, and a value of
            ' "S" makes the text red.
            If dbg_astec.Rows(Indice).Cells(9).Value = "S" Then
                dbg_astec.Rows.Item(Indice).DefaultCellStyle.ForeColor = Color.Red
            End If
            ' Only the emission-date cell is coloured by days since last contact: 20 gives orange,
            ' 45 gives red, and 15 or fewer leaves it unchanged.
            If dbg_astec.Rows(Indice).Cells(8).Value > 15 And dbg_astec.Rows(Indice).Cells(8).Value < 30 Then
                dbg_astec.Rows(Indice).Cells(2).Style.BackColor = Color.Orange

            Else
                If dbg_astec.Rows(Indice).Cells(8).Value >= 30 Then
                    dbg_astec.Rows(Indice).Cells(2).Style.BackColor = Color.Red
                End If
            End If

        Next


        TB.Close()

    End Sub

    Private Sub dbg_requisicao_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_requisicao.CellContentClick

    End Sub

    ''' <summary>
    ''' Only stores the chosen requisition's sale id and ambiente id; nothing changes until
    ''' bt_produto_comprado is clicked. CurrentRow is used, not e.RowIndex.
    ''' </summary>
    Private Sub dbg_requisicao_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_requisicao.CellContentDoubleClick

        vPesquisa2 = dbg_requisicao(2, dbg_requisicao.CurrentRow.Index).Value
        vPesquisa3 = dbg_requisicao(3, dbg_requisicao.CurrentRow.Index).Value

    End Sub

    ''' <summary>
    ''' Marks the selected ambiente as bought in two places: the venda_b line whose id_interno
    ''' equals it, and every requisition line with that id_ambiente. It then writes a note on the
    ''' sale and refreshes the grid, so the bought lines drop out.
    ''' </summary>
    Private Sub bt_produto_comprado_Click(sender As Object, e As EventArgs) Handles bt_produto_comprado.Click

        If vPesquisa3 <> "" Then
            ' CInt requires vPesquisa3 to be a whole number; text such as "12a" raises an error
            ' before any update runs.
            sql = "update venda_b set produto_comprado = 'Sim' where id_interno = '" & CInt(vPesquisa3) & "'"
            Conexao.Execute(sql)
            sql = "update requisicao_compra_b set produto_comprado = 'Sim' where id_ambiente = '" & CInt(vPesquisa3) & "'"
            Conexao.Execute(sql)

            ' Only the date is built into the text; the user and sale id go in as parameters in
            ' the same order as the two "?" markers.
            sql = "insert into anotacao (data_lancamento,id_usuario,anotacao,id_venda,resolvido) values ('" & Format(Now, "yyyy-MM-dd") & "',?,'Produto comprado.',?,'Nao')"
            Dim cmd_anotacao As New Command
            cmd_anotacao.ActiveConnection = Conexao
            cmd_anotacao.CommandText = sql
            cmd_anotacao.Parameters.Append(cmd_anotacao.CreateParameter("id_usuario", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vUsuario)), If(vUsuario, "")))
            cmd_anotacao.Parameters.Append(cmd_anotacao.CreateParameter("id_venda", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vPesquisa2)), If(vPesquisa2, "")))
            cmd_anotacao.Execute()

            ' vPesquisa3 keeps its value afterwards, so another click runs both updates again and
            ' adds a second note.
            Call Rotina_Filtrar_Requisicao()
        End If

    End Sub

    Private Sub dbg_astec_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_astec.CellContentClick

    End Sub

    ''' <summary>
    ''' Opens the service-order form for the chosen row. The id is written and the lookup runs after
    ''' Show, so the form is already loaded when Consultar_Ordem_Servico runs.
    ''' </summary>
    Private Sub dbg_astec_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_astec.CellContentDoubleClick

        vPesquisa0 = dbg_astec(0, dbg_astec.CurrentRow.Index).Value

        frm_cad_astec.MdiParent = frm_menu
        frm_cad_astec.Show()
        frm_cad_astec.txt_id_os.Text = vPesquisa0
        frm_cad_astec.Consultar_Ordem_Servico()
        frm_cad_astec.txt_usuario_os.Focus()
    End Sub

    Private Sub dbg_produto_planejado_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto_planejado.CellContentClick

    End Sub

    ''' <summary>
    ''' After confirmation, the line is not deleted: it gets the supplier order number '999999'.
    ''' That number fails the empty-number filter, so the line leaves the list on refresh.
    ''' </summary>
    Private Sub dbg_produto_planejado_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto_planejado.CellContentDoubleClick

        vPesquisa0 = ""
        vPesquisa0 = dbg_produto_planejado(5, dbg_produto_planejado.CurrentRow.Index).Value
        If vPesquisa0 <> "" Then
            ' MsgBox returns the clicked button, which is kept in vPesquisa1 and compared with
            ' vbNo.
            vPesquisa1 = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + vbYesNo, "Confirma?")

            If vPesquisa1 = vbNo Then
                Exit Sub
            Else
                Dim cmd_pedido As New Command
                cmd_pedido.ActiveConnection = Conexao
                cmd_pedido.CommandText = "update venda_b set numero_pedido_fornecedor = '999999' where id_interno = ?"
                cmd_pedido.Parameters.Append(cmd_pedido.CreateParameter("id_interno", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vPesquisa0)), vPesquisa0))
                cmd_pedido.Execute()
                vPesquisa0 = ""
                Call Rotina_Filtrar_Produtos()

            End If

        End If
    End Sub

    Private Sub bt_lancar_valores_Click(sender As Object, e As EventArgs) Handles bt_lancar_valores.Click
        frm_cad_valores_convencionais.Show()
    End Sub

    ''' <summary>
    ''' Both day and month must be filled in; otherwise nothing happens and the grid keeps its
    ''' previous rows.
    ''' </summary>
    Private Sub bt_pesquisar_aniversariantes_Click(sender As Object, e As EventArgs) Handles bt_pesquisar_aniversariantes.Click
        If txt_dia.Text <> "" Then
            If txt_mes.Text <> "" Then

                dbg_aniversariante.Rows.Clear()

                TB = New Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                Dim cmd_aniversario As New Command
                cmd_aniversario.ActiveConnection = Conexao
                ' The query reads data_nascimento as yyyy-MM-dd text: characters 6–7 are the month
                ' and 9–10 the day. Inputs must be two digits, so "7" won't match "07".
                cmd_aniversario.CommandText = "Select * from cliente where mid(data_nascimento,9,2) = ? and mid(data_nascimento,6,2) = ?"
                cmd_aniversario.Parameters.Append(cmd_aniversario.CreateParameter("dia", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_dia.Text)), txt_dia.Text))
                cmd_aniversario.Parameters.Append(cmd_aniversario.CreateParameter("mes", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_mes.Text)), txt_mes.Text))
                TB.Open(cmd_aniversario, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

                Dim dbg_row As Windows.Forms.DataGridViewRow
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While Not TB.EOF

                        On Error Resume Next
                        dbg_row = New DataGridViewRow
                        dbg_row.CreateCells(dbg_aniversariante)

                        dbg_row.Cells(0).Value = TB.Fields("razao_social").Value
                        dbg_row.Cells(1).Value = Format(TB.Fields("data_nascimento").Value, "dd/MM/yyyy")
                        dbg_row.Cells(2).Value = TB.Fields("telefone_1").Value
                        dbg_row.Cells(3).Value = TB.Fields("celular").Value
                        dbg_row.Cells(4).Value = TB.Fields("e_mail").Value
                        dbg_row.Cells(5).Value = Format(TB.Fields("data_cadastro").Value, "dd/MM/yyyy")
                        dbg_aniversariante.Rows.Add(dbg_row)

                        TB.MoveNext()
                    Loop
                End If


                ' A customer whose formatted birth date equals the registration date is shown in
                ' red.
                For Indice = 0 To dbg_aniversariante.RowCount - 1

                    If dbg_aniversariante.Rows(Indice).Cells(1).Value = dbg_aniversariante.Rows(Indice).Cells(5).Value Then
                        dbg_aniversariante.Rows.Item(Indice).DefaultCellStyle.ForeColor = Color.Red
                    End If

                Next

            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists sales from the picker date onward with an empty feedback field, and looks up each
    ''' customer's phones from cliente. The date is sent as yyyy/MM/dd text, so the comparison
    ''' depends on how the database compares that text with data_venda.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        dbg_vendas.Rows.Clear()

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where data_venda >= '" & Format(dt_data_venda.Value, "yyyy/MM/dd") & "' and feedback = '" & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

        Dim dbg_row As Windows.Forms.DataGridViewRow
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF

                On Error Resume Next
                dbg_row = New DataGridViewRow
                dbg_row.CreateCells(dbg_vendas)

                dbg_row.Cells(0).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                dbg_row.Cells(1).Value = TB.Fields("id_venda").Value
                dbg_row.Cells(2).Value = TB.Fields("razao_social").Value

                TBPesq = New Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                TBPesq.Open("Select * from cliente where id_cliente = '" & TB.Fields("id_cliente").Value & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                ' If the customer isn't found, the phone cells stay empty but the sale is still
                ' listed.
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    dbg_row.Cells(3).Value = TBPesq.Fields("telefone_1").Value
                    dbg_row.Cells(4).Value = TBPesq.Fields("celular").Value
                End If
                dbg_row.Cells(5).Value = TB.Fields("nome_usuario").Value
                dbg_row.Cells(6).Value = TB.Fields("id_empresa").Value
                dbg_vendas.Rows.Add(dbg_row)

                TB.MoveNext()
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Stores the clicked sale's id and company. vPesquisa0 is also written by Button3 and the
    ''' other grids' double-click handlers, so Button5 acts on whichever value was set last.
    ''' </summary>
    Private Sub dbg_vendas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_vendas.CellContentClick
        vPesquisa0 = ""
        vPesquisa1 = ""
        vPesquisa0 = dbg_vendas.Item(1, dbg_vendas.CurrentRow.Index).Value
        vPesquisa1 = dbg_vendas.Item(6, dbg_vendas.CurrentRow.Index).Value


    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' An empty vPesquisa0 means no sale is selected, so the report isn't opened.
        If vPesquisa0 = "" Then
            Exit Sub
        End If
        frm_rel_cad_venda.Show()
    End Sub

    ''' <summary>
    ''' Passes vPesquisa0, set by the click handler, to the feedback form's id field after showing
    ''' it.
    ''' </summary>
    Private Sub dbg_vendas_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_vendas.CellContentDoubleClick
        frm_agenda_compra_fb.Show()
        frm_agenda_compra_fb.txt_id_venda.Text = vPesquisa0
    End Sub
End Class
