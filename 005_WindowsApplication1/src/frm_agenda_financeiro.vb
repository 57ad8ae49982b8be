''' <summary>
''' A dashboard form that fills four grids on load: open payable titles in the chosen date range
''' with a closing total, unplanned sale items, open service orders, and unbought purchase requests.
''' It also turns Button7 red when sales are waiting for a boleto. All the fill routines share the
''' recordset TB and the connection Conexao, so each one opens and closes TB before the next starts,
''' and they must run one after another. The double-click handlers pass the picked row's ids through
''' the shared vPesquisa variables, either to other forms or to the buttons here that update the
''' database.
''' </summary>
Public Class frm_agenda_financeiro
    ''' <summary>
    ''' Refreshes only the payables agenda and the planned-products grid; the service order and
    ''' requisition grids keep their load-time contents.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Rotina_Filtrar()
        Rotina_Filtrar_Produtos()

    End Sub

    ''' <summary>
    ''' Builds a text command on Conexao whose "?" placeholders are filled in the order the values
    ''' are passed. With no values the command has no parameters.
    ''' </summary>
    Private Function Criar_Comando(ByVal vSql As String, ByVal ParamArray vValores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = vSql
        For Each vValor As Object In vValores
            ' Every value is bound as an unnamed varchar input of size 255, whatever its type;
            ' numbers and dates go through as text.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vValor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Clears and refills the planned-products grid, then colours each row by its purchase
    ''' authorization.
    ''' </summary>
    Private Sub Rotina_Filtrar_Produtos()
        dbg_produto_planejado.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only sold items ('ven') that are not planned and have an empty supplier order number are
        ' listed, so setting that number to any non-empty value takes a row off this list.
        TB.Open("Select * from venda_b where produto_planejado = 'Nao' and numero_pedido_fornecedor = '' and orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' With a client-side cursor RecordCount is known right after Open, so an empty result
        ' skips the loop.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF
                Dim row As New DataGridViewRow
                row.CreateCells(dbg_produto_planejado)

                row.Cells(0).Value = TB.Fields("id_venda").Value
                row.Cells(1).Value = Format$(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                row.Cells(2).Value = TB.Fields("descricao_produto").Value
                row.Cells(3).Value = Format$(TB.Fields("quantidade").Value, "##0.00")
                row.Cells(4).Value = TB.Fields("autorizado_compra").Value
                row.Cells(5).Value = TB.Fields("id_interno").Value
                dbg_produto_planejado.Rows.Add(row)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        ' Rows authorized "Nao" turn red and "Sim" turn green; any other value keeps the default
        ' colour.
        For rows As Integer = 0 To dbg_produto_planejado.RowCount - 1
            ' Once reached, this stays in force for the rest of the method, so a failed comparison
            ' on a row is skipped rather than raised.
            On Error Resume Next
            If dbg_produto_planejado.Rows(rows).Cells(4).Value = "Nao" Then
                dbg_produto_planejado.Rows(rows).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_produto_planejado.Rows(rows).Cells(4).Value = "Sim" Then
                dbg_produto_planejado.Rows(rows).DefaultCellStyle.ForeColor = Color.Green
            End If
        Next
    End Sub
    ''' <summary>
    ''' Clears the agenda grid, fills it with open titles due within the two date pickers, and
    ''' appends a total row; vSoma_Total is reset first so repeated filters don't accumulate.
    ''' </summary>
    Public Sub Rotina_Filtrar()
        vSoma_Total = 0
        dbg_agenda.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The date range is not in the SQL; every open title is read and the range is checked row
        ' by row below.
        TB.Open("Select * from ct_pag where status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                ' Compares the due date field with each picker formatted as dd-MM-yyyy text, with
                ' both bounds inclusive.
                If TB.Fields("data_vencimento").Value >= Format(Dt_Data_Inicial.Value, "dd-MM-yyyy") And TB.Fields("data_vencimento").Value <= Format(Dt_Data_Final.Value, "dd-MM-yyyy") Then
                    Dim row As New DataGridViewRow
                    row.CreateCells(dbg_agenda)
                    row.Cells(0).Value = TB.Fields("id_titulo").Value
                    row.Cells(1).Value = TB.Fields("razao_social").Value
                    row.Cells(2).Value = Format$(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")
                    row.Cells(3).Value = Format$(TB.Fields("valor_total").Value, "##0.00")
                    row.Cells(4).Value = TB.Fields("id_parcela").Value
                    row.Cells(5).Value = TB.Fields("id_fornecedor").Value
                    dbg_agenda.Rows.Add(row)
                End If
                TB.MoveNext()
            Loop
            ' Sums column 3, which holds text formatted as "##0.00", converting it back to
            ' numbers: for rows "10.50" and "4.00" the total is 14.5.
            For w As Integer = 0 To dbg_agenda.RowCount - 1

                vSoma_Total = vSoma_Total + dbg_agenda.Rows(w).Cells(3).Value
            Next

            ' The total row has only its value cell set (14.5 shows as "14.50") and is added only
            ' when the query returned rows, even if none passed the date check.
            Dim row2 As New DataGridViewRow
            row2.CreateCells(dbg_agenda)
            row2.Cells(3).Value = Format$(vSoma_Total, "#0.00")
            dbg_agenda.Rows.Add(row2)
        End If
        TB.Close()


    End Sub

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Tells the search dialog which form opened it.
        vNome_Formulario = "frm_agenda_financeiro"
        frm_cad_vendas_pesq.ShowDialog()
        ' Mono can't make a form that was shown as a dialog an MDI child later: the next caller gets a new one.
        frm_cad_vendas_pesq.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the sale report for the typed sale id, showing the report form that matches
    ''' vModelo_Venda; an unlisted model shows nothing.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If txt_id_venda.Text <> "" Then
            ' Keeps the menu's current company id so it can be put back after the report form is
            ' shown.
            vPesquisa1 = frm_menu.TXT_ID_EMPRESA.Text

            ' Sale ids are stored as nine-character zero-padded text: "123" becomes "000000123".
            vPesquisa0 = txt_id_venda.Text.PadLeft(9, "0")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("select * from venda_a where id_venda = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                ' The menu's company id is switched to the sale's own company only when the sale
                ' exists.
                frm_menu.TXT_ID_EMPRESA.Text = TB.Fields("ID_empresa").Value

            End If
            TB.Close()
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
        End If
    End Sub

    ''' <summary>
    ''' Sets the alternating colour before the service-order grid is filled, then loads every grid
    ''' and checks for pending boletos.
    ''' </summary>
    Private Sub frm_agenda_financeiro_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        dbg_astec.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Rotina_Filtrar()
        Rotina_Filtrar_Produtos()
        Rotina_Filtrar_Astec()
        Rotina_Filtrar_Requisicao()
        Verificar_Boleto_Emitir()
    End Sub

    ''' <summary>
    ''' Turns Button7 red when any sale asks for a boleto that hasn't been issued; nothing here sets
    ''' its colour back.
    ''' </summary>
    Private Sub Verificar_Boleto_Emitir()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where emitir_boleto = 'Sim' and boleto_emitido = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            Button7.BackColor = Color.Red

        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Clears and refills the requisition grid with items not yet bought, then colours rows by the
    ''' bought flag.
    ''' </summary>
    Private Sub Rotina_Filtrar_Requisicao()

        dbg_requisicao.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from requisicao_compra_b where produto_comprado = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF
                Dim row As New DataGridViewRow
                ' From here on errors are skipped, so a row with a failing field is still added
                ' with whatever cells were set.
                On Error Resume Next
                row.CreateCells(dbg_requisicao)
                row.Cells(0).Value = TB.Fields("id_interno").Value
                row.Cells(1).Value = TB.Fields("cod_requisicao").Value
                row.Cells(2).Value = TB.Fields("id_venda").Value
                row.Cells(3).Value = TB.Fields("id_ambiente").Value
                row.Cells(4).Value = Format$(TB.Fields("quantidade").Value, "##0.00")
                row.Cells(5).Value = TB.Fields("descricao").Value
                row.Cells(6).Value = TB.Fields("produto_comprado").Value
                row.Cells(7).Value = TB.Fields("nome_causador").Value
                row.Cells(8).Value = TB.Fields("nome_fornecedor").Value
                dbg_requisicao.Rows.Add(row)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        ' Rows whose bought flag is "Sim" turn green and all other rows turn red.
        For rows As Integer = 0 To dbg_requisicao.RowCount - 1
            If dbg_requisicao.Rows(rows).Cells(6).Value <> "Sim" Then
                dbg_requisicao.Rows(rows).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_requisicao.Rows(rows).Cells(6).Value <> "Não" Then
                dbg_requisicao.Rows(rows).DefaultCellStyle.ForeColor = Color.Green
            End If
        Next
    End Sub
    ''' <summary>
    ''' Adds open service orders, newest first, to the service-order grid, with their assembly teams
    ''' and the days since last contact, then colours rows by order model and contact age.
    ''' </summary>
    Private Sub Rotina_Filtrar_Astec()
        Dim vcomp1 As Date
        Dim vcomp2 As Date
        Dim vcomp3 As Long
        Dim vPesquisa As String

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from ordem_servico where status = 'Aberto' order by id_ordem desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF
                On Error Resume Next
                Dim row As New DataGridViewRow

                row.CreateCells(dbg_astec)
                row.Cells(0).Value = TB.Fields("id_ordem").Value
                row.Cells(1).Value = TB.Fields("razao_social").Value
                row.Cells(2).Value = Format$(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                row.Cells(3).Value = TB.Fields("id_usuario").Value
                row.Cells(4).Value = TB.Fields("telefone_1").Value

                ' TBPesq is a second shared recordset so the teams can be read while TB stays on
                ' the current order.
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPesq.Open(Criar_Comando("Select * from montagem where id_venda = ?", TB.Fields("id_venda").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TBPesq.RecordCount > 0 Then

                    TBPesq.MoveFirst()
                    vPesquisa = ""
                    Do While Not TBPesq.EOF
                        ' Team ids are joined with a leading slash: teams 3 and 7 give "/3/7". An
                        ' order with no assembly rows leaves column 5 empty.
                        vPesquisa = vPesquisa & "/" & TBPesq.Fields("id_equipe").Value
                        TBPesq.MoveNext()
                    Loop
                    row.Cells(5).Value = vPesquisa
                End If
                TBPesq.Close()
                row.Cells(6).Value = TB.Fields("defeito").Value
                row.Cells(7).Value = Format(TB.Fields("ultimo_contato").Value, "dd/MM/yyyy")

                ' Today's date is taken from dt_now and cut to the day, so the difference counts
                ' whole days only.
                vcomp1 = CDate(Format(dt_now.Value, "dd/MM/yyyy"))

                If IsDate(TB.Fields("ultimo_contato").Value) Then
                    vcomp2 = CDate(Format(TB.Fields("ultimo_contato").Value, "dd/MM/yyyy"))

                    ' Days since last contact: a contact 19 days ago gives 19. Without a valid
                    ' contact date column 8 stays empty.
                    vcomp3 = DateDiff(DateInterval.Day, vcomp2, vcomp1)
                    row.Cells(8).Value = vcomp3
                End If
                row.Cells(9).Value = TB.Fields("modelo_os").Value
                dbg_astec.Rows.Add(row)
                TB.MoveNext()

            Loop

        End If

        ' The background shows the order model; the id cell is highlighted for contact ages of 16
        ' to 29 days (BlueViolet) and 30 or more (Red), so 19 days gives BlueViolet.
        For x As Integer = 0 To dbg_astec.RowCount - 1
            On Error Resume Next
            If dbg_astec.Rows(x).Cells(9).Value = "AsTec" Then
                dbg_astec.Rows(x).DefaultCellStyle.BackColor = Color.White
            ElseIf dbg_astec.Rows(x).Cells(9).Value = "AsMont" Then
                dbg_astec.Rows(x).DefaultCellStyle.BackColor = Color.SkyBlue
            ElseIf dbg_astec.Rows(x).Cells(9).Value = "AsFin" Then
                dbg_astec.Rows(x).DefaultCellStyle.BackColor = Color.Orange
            ElseIf dbg_astec.Rows(x).Cells(9).Value = "AsEsp" Then
                dbg_astec.Rows(x).DefaultCellStyle.BackColor = Color.Cyan
            ElseIf dbg_astec.Rows(x).Cells(9).Value = "AsOrc" Then
                dbg_astec.Rows(x).DefaultCellStyle.BackColor = Color.Violet
            End If


            If dbg_astec.Rows(x).Cells(9).Value = "S" Then
                dbg_astec.Rows(x).DefaultCellStyle.ForeColor = Color.Red
            End If
            If CInt(dbg_astec.Rows(x).Cells(8).Value) > 15 And CInt(dbg_astec.Rows(x).Cells(8).Value) < 30 Then
                dbg_astec.Rows(x).Cells(0).Style.BackColor = Color.BlueViolet
            ElseIf CInt(dbg_astec.Rows(x).Cells(8).Value) >= 30 Then
                dbg_astec.Rows(x).Cells(0).Style.BackColor = Color.Red
            End If
        Next

        ' TB is closed only after the grid has been coloured, once every order has been read.
        TB.Close()

    End Sub

    ''' <summary>
    ''' Remembers the sale id and the environment id of the picked requisition for
    ''' bt_produto_comprado.
    ''' </summary>
    Private Sub dbg_requisicao_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_requisicao.CellContentDoubleClick
        vPesquisa2 = dbg_requisicao.Item(2, dbg_requisicao.CurrentRow.Index).Value
        vPesquisa3 = dbg_requisicao.Item(3, dbg_requisicao.CurrentRow.Index).Value
    End Sub

    ''' <summary>
    ''' Works only after a requisition row has been double-clicked; the agenda double-click clears
    ''' vPesquisa3, so a requisition must be picked again after it.
    ''' </summary>
    Private Sub bt_produto_comprado_Click(sender As System.Object, e As System.EventArgs) Handles bt_produto_comprado.Click
        If vPesquisa3 <> "" Then
            ' vPesquisa3 goes through CInt, so a non-numeric value raises an error before either
            ' update runs.
            sql = "update venda_b set produto_comprado = 'Sim' where id_interno = '" & CInt(vPesquisa3) & "'"
            Conexao.Execute(sql)
            sql = "update requisicao_compra_b set produto_comprado = 'Sim' where id_ambiente = '" & CInt(vPesquisa3) & "'"
            Conexao.Execute(sql)

            ' Records an unresolved note "Produto comprado." for the sale, dated today as
            ' yyyy-MM-dd and signed by the current user, then reloads the grid, which drops the
            ' rows now marked "Sim".
            sql = "insert into anotacao (data_lancamento,id_usuario,anotacao,id_venda,resolvido) values (?,?,'Produto comprado.',?,'Nao')"
            Criar_Comando(sql, Format(Now, "yyyy-MM-dd"), vUsuario, vPesquisa2).Execute()

            Rotina_Filtrar_Requisicao()
        End If

    End Sub

    ''' <summary>
    ''' Opens the service order form as a child of the menu and loads the picked order into it; the
    ''' id is set after Show so the form exists before it is queried.
    ''' </summary>
    Private Sub dbg_astec_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_astec.CellContentDoubleClick

        vPesquisa0 = dbg_astec.Item(0, dbg_astec.CurrentRow.Index).Value

        frm_cad_astec.MdiParent = frm_menu
        frm_cad_astec.Show()
        frm_cad_astec.txt_id_os.Text = vPesquisa0
        frm_cad_astec.Consultar_Ordem_Servico()
        frm_cad_astec.txt_usuario_os.Focus()

    End Sub

    ''' <summary>
    ''' Marks the picked sale item with supplier order '999999' after confirmation; since the list
    ''' needs an empty supplier order, the reload removes it.
    ''' </summary>
    Private Sub dbg_produto_planejado_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produto_planejado.CellContentDoubleClick
        vPesquisa0 = ""
        vPesquisa0 = dbg_produto_planejado.Item(5, dbg_produto_planejado.CurrentRow.Index).Value
        If vPesquisa0 = "" Then
            Exit Sub
        End If
        ' vPesquisa1 holds the MsgBox result here, so its earlier contents are lost.
        vPesquisa1 = MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirma?")
        If vPesquisa1 = vbNo Then
            Exit Sub
        End If
        Criar_Comando("update venda_b set numero_pedido_fornecedor = '999999' where id_interno = ?", vPesquisa0).Execute()
        vPesquisa0 = ""
        Rotina_Filtrar_Produtos()
    End Sub

    Private Sub dbg_produto_planejado_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produto_planejado.CellContentClick

    End Sub

    Private Sub dbg_agenda_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_agenda.CellContentClick

    End Sub

    ''' <summary>
    ''' Collects the title, parcel and supplier ids of the picked agenda row and, on Yes, opens the
    ''' payables form filled with them.
    ''' </summary>
    Private Sub dbg_agenda_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_agenda.CellContentDoubleClick
        vBandeira = False
        vPesquisa0 = ""
        vPesquisa1 = ""
        vPesquisa2 = ""
        vPesquisa0 = dbg_agenda.Item(0, dbg_agenda.CurrentRow.Index).Value
        vPesquisa1 = dbg_agenda.Item(4, dbg_agenda.CurrentRow.Index).Value

        vPesquisa2 = dbg_agenda.Item(5, dbg_agenda.CurrentRow.Index).Value
        ' No and Cancel both just leave vBandeira False and open nothing.
        Dim vResposta As MsgBoxResult = MsgBox("Deseja baixar este titulo?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Baixar título?")
        vPesquisa3 = ""
        If vResposta = vbYes Then
            frm_cad_ct_pagar.MdiParent = frm_menu
            frm_cad_ct_pagar.Show()
            frm_cad_ct_pagar.txt_id_titulo.Text = vPesquisa0
            frm_cad_ct_pagar.txt_id_parcela.Text = vPesquisa1
            frm_cad_ct_pagar.txt_id_fornecedor.Text = vPesquisa2
            vBandeira = True

        End If


    End Sub

    Private Sub bt_lancar_valores_Click(sender As System.Object, e As System.EventArgs) Handles bt_lancar_valores.Click
        ' Opened modeless, so this form stays usable while it is open.
        frm_cad_valores_convencionais.Show()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' The modal dialogs below block this form until they close.
        frm_pesq_montagem_completo.ShowDialog()
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        frm_cad_informar_deposito.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        frm_pesq_tit_agenda.ShowDialog()

    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        frm_pesq_emissao_boletos.ShowDialog()
    End Sub

    Private Sub dbg_requisicao_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_requisicao.CellContentClick

    End Sub
End Class
