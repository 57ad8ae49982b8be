' Loads the sales management search screen: pending service orders, unresolved notes, lookup
' combos and the sale search itself, all read through ADODB recordsets on the shared Conexao
' connection. The loaders reuse the shared TB recordset (and TBPesq for nested or alternate
' queries), each opening it, walking it row by row into a grid or combo, and usually closing it
' before the next loader runs. Realizar_Pesquisa picks a query from the cmb_filtro text. Filters
' on venda_a leave TB open for Carregar_Grid. Filters on venda_b go to TBPesq,
' Carregar_Dados_Venda_B and Ajustar_Tela_Venda_B and return early.
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports SyroVo
Imports System.Data.OleDb
Imports CrystalDecisions.Windows.Forms
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports System.Drawing.Printing


Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal by doubling backslashes and single quotes, so
    ''' O'Brien becomes O''Brien; Nothing yields an empty string rather than an exception.
    ''' </summary>
    Private Function Escapar_Sql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Rebuilds the pending service-order grid from open orders, adds the assembly teams per sale
    ''' and days since last contact, then colours each row by order type, delivery, age and
    ''' priority.
    ''' </summary>
    Private Sub Carregar_Resumo_Assistencia()

        dbg_assistencia_pendente.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient

        ' The checkbox switches between open orders of model AsOrc only and every other open
        ' order, never both at once.
        If chk_assistencia__em_espera.Checked = False Then
            TB.Open("Select * from ordem_servico where status = 'Aberto' and modelo_os <> 'AsOrc'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select * from ordem_servico where status = 'Aberto' and modelo_os = 'AsOrc'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        End If

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                Dim linha As New DataGridViewRow
                ' Rows with an empty id_ordem are skipped entirely and never reach the grid.
                If TB.Fields("id_ordem").Value <> "" Then
                    linha.CreateCells(dbg_assistencia_pendente)
                    linha.Cells(0).Value = TB.Fields("id_ordem").Value
                    linha.Cells(1).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                    linha.Cells(3).Value = TB.Fields("razao_social").Value
                    linha.Cells(4).Value = TB.Fields("modelo_os").Value
                    linha.Cells(5).Value = TB.Fields("id_venda").Value
                    linha.Cells(6).Value = TB.Fields("id_usuario").Value
                    linha.Cells(7).Value = TB.Fields("defeito").Value

                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                    ' Appending "" turns a null id_venda into an empty string before escaping; the
                    ' numeric 3, 3 arguments are adOpenStatic and adLockOptimistic, matching the
                    ' outer query.
                    TBPesq.Open("Select * from montagem where id_venda = '" & Escapar_Sql(TB.Fields("id_venda").Value & "") & "'", Conexao, 3, 3)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        Dim montador As String = ""
                        While TBPesq.EOF = False
                            ' Each team id is prefixed with a slash, so teams 4 and 7 give "/4/7";
                            ' a sale with no montagem rows leaves cell 8 empty.
                            montador = montador & "/" & TBPesq.Fields("id_equipe").Value
                            TBPesq.MoveNext()
                        End While
                        linha.Cells(8).Value = montador
                    End If
                    TBPesq.Close()


                    linha.Cells(9).Value = TB.Fields("mercadoria_entregue").Value

                    ' From here to the end of the procedure a runtime error moves on to the next
                    ' statement, so cell 9 keeps the mercadoria_entregue value written just above
                    ' only if formatting ultimo_contato fails.
                    On Error Resume Next
                    linha.Cells(9).Value = Format(TB.Fields("ultimo_contato").Value, "dd/MM/yyyy")

                    If Not IsDBNull(TB.Fields("ultimo_contato").Value) Then
                        ' Going through a dd/MM/yyyy string drops the time part, so DateDiff
                        ' counts calendar days: a last contact on 01/03 with today 20/03 gives 19.
                        Dim dtautal As Date = Format(dt_now.Value, "dd/MM/yyyy")
                        Dim ultimocontato As Date = Format(TB.Fields("ultimo_contato").Value, "dd/MM/yyyy")

                        Dim dias As Long = DateDiff(DateInterval.Day, ultimocontato, dtautal)

                        linha.Cells(11).Value = dias
                    End If
                    linha.Cells(12).Value = TB.Fields("prioridade_os").Value
                    linha.Cells(13).Value = TB.Fields("tipo_finalizacao").Value

                    linha.Cells(14).Value = TB.Fields("observacao").Value

                    linha.Cells(15).Value = TB.Fields("mercadoria_entregue").Value

                    dbg_assistencia_pendente.Rows.Add(linha)
                End If
                TB.MoveNext()
            End While
        End If

        TB.Close()

        ' The colouring pass runs after every row is added, reading back the cell values set above
        ' rather than the recordset.
        Dim contador As Integer
        ' Each row's background follows modelo_os in cell 4; a model outside the five listed keeps
        ' the grid default.
        For contador = 0 To dbg_assistencia_pendente.RowCount - 1
            On Error Resume Next
            If dbg_assistencia_pendente.Rows(contador).Cells(4).Value = "AsTec" Then
                dbg_assistencia_pendente.Rows(contador).DefaultCellStyle.BackColor = Color.White
            Else
                If dbg_assistencia_pendente.Rows(contador).Cells(4).Value = "AsMont" Then
                    dbg_assistencia_pendente.Rows(contador).DefaultCellStyle.BackColor = Color.SkyBlue
                Else
                    If dbg_assistencia_pendente.Rows(contador).Cells(4).Value = "AsFin" Then
                        dbg_assistencia_pendente.Rows(contador).DefaultCellStyle.BackColor = Color.Orange
                    Else
                        If dbg_assistencia_pendente.Rows(contador).Cells(4).Value = "AsEsp" Then
                            dbg_assistencia_pendente.Rows(contador).DefaultCellStyle.BackColor = Color.Cyan
                        Else
                            If dbg_assistencia_pendente.Rows(contador).Cells(4).Value = "AsOrc" Then
                                dbg_assistencia_pendente.Rows(contador).DefaultCellStyle.BackColor = Color.Violet
                            End If
                        End If
                    End If
                End If
            End If

            If dbg_assistencia_pendente.Rows(contador).Cells(15).Value = "S" Then
                dbg_assistencia_pendente.Rows(contador).DefaultCellStyle.ForeColor = Color.Red
            End If

            ' CInt of an empty cell 11 (no last contact) is 0, so no colour; 20 days gives
            ' BlueViolet on cell 2, 30 or more gives Red, and exactly 15 gives nothing.
            If CInt(dbg_assistencia_pendente.Rows(contador).Cells(11).Value) > 15 And CInt(dbg_assistencia_pendente.Rows(contador).Cells(11).Value) < 30 Then
                dbg_assistencia_pendente.Rows(contador).Cells(2).Style.BackColor = Color.BlueViolet
            Else
                If CInt(dbg_assistencia_pendente.Rows(contador).Cells(11).Value) >= 30 Then
                    dbg_assistencia_pendente.Rows(contador).Cells(2).Style.BackColor = Color.Red
                End If
            End If

            If dbg_assistencia_pendente.Rows(contador).Cells(12).Value = "Urgente" Then
                dbg_assistencia_pendente.Rows(contador).Cells(3).Style.BackColor = Color.Red
                dbg_assistencia_pendente.Rows(contador).Cells(3).Style.ForeColor = Color.Black
            End If

            ' Cell 15 keeps "S" with green on green for delivered goods; any other value is
            ' cleared and drawn white.
            If dbg_assistencia_pendente.Rows(contador).Cells(15).Value = "S" Then
                dbg_assistencia_pendente.Rows(contador).Cells(15).Style.BackColor = Color.Green
                dbg_assistencia_pendente.Rows(contador).Cells(15).Style.ForeColor = Color.Green
            Else
                dbg_assistencia_pendente.Rows(contador).Cells(15).Value = ""
                dbg_assistencia_pendente.Rows(contador).Cells(15).Style.ForeColor = Color.White
            End If
        Next

    End Sub


    ''' <summary>
    ''' Fills the notes grid with every note whose resolvido is 'Nao', appending the sale number to
    ''' the note text in cell 3 and keeping id_interno in cell 4.
    ''' </summary>
    Private Sub Carregar_Resumo_Anotacao()

        dbg_anotacao.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from anotacao where resolvido = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                Dim linha As New DataGridViewRow
                linha.CreateCells(dbg_anotacao)
                linha.Cells(0).Value = TB.Fields("id_venda").Value
                linha.Cells(1).Value = Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy")
                linha.Cells(2).Value = TB.Fields("id_usuario").Value
                linha.Cells(3).Value = TB.Fields("anotacao").Value & " Venda: " & TB.Fields("id_venda").Value
                linha.Cells(4).Value = TB.Fields("id_interno").Value

                dbg_anotacao.Rows.Add(linha)
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub


    ''' <summary>
    ''' Reloads the company combo with a leading blank entry, then every company by razao_social;
    ''' the same names are also appended to cmb_loja_nf, which gets no blank entry.
    ''' </summary>
    Private Sub Carregar_Empresa()
        cmb_empresa.Items.Clear()
        cmb_empresa.Items.Add("")

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from empresa order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                cmb_empresa.Items.Add(TB.Fields("razao_social").Value)
                cmb_loja_nf.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub


    ''' <summary>
    ''' Adds to cmb_montador the names of users with cargo Montador whose funcionario_ativo is
    ''' exactly "Sim", in name order.
    ''' </summary>
    Private Sub Carregar_Montador()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from usuario where cargo = 'Montador' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                If TB.Fields("funcionario_ativo").Value = "Sim" Then
                    cmb_montador.Items.Add(TB.Fields("nome").Value)
                End If
                TB.MoveNext()
            End While
        End If
    End Sub

    ''' <summary>
    ''' The blank first item in cmb_forma_pagto is added only when at least one payment method
    ''' exists; with none, the user gets a critical message and both combos stay as they were.
    ''' </summary>
    Private Sub Carregar_Forma_pagamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento order by descricao_fp", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_forma_pagto.Items.Add("")
            While TB.EOF = False
                cmb_forma_pagto.Items.Add(TB.Fields("descricao_fp").Value)
                cmb_forma_pagamento.Items.Add(TB.Fields("descricao_fp").Value)
                TB.MoveNext()
            End While
        Else
            MsgBox("Não existe forma de pagamento cadastrado. Cadastre uma.", MsgBoxStyle.Critical, "Aviso.")
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Lists in cmb_razao_social the families flagged carregar_cc = 'Sim'; errors anywhere in this
    ''' routine are skipped, so a failed query leaves the combo cleared.
    ''' </summary>
    Private Sub Carregar_Fornecedor()
        cmb_razao_social.Items.Clear()
        On Error Resume Next
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from familia where carregar_cc = 'Sim' order by descricao_familia ", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_razao_social.Items.Add("")
            While TB.EOF = False
                cmb_razao_social.Items.Add(TB.Fields("descricao_familia").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub


    Private Sub btn_pesquisar_Click(sender As Object, e As EventArgs) Handles btn_pesquisar.Click

        ' The search runs with the dates the user chose, and only afterwards is the start date
        ' reset to 30 days before the end date.
        Realizar_Pesquisa()
        dt_data_inicial.Value = dt_data_final.Value.AddDays(-30)
    End Sub

    ''' <summary>
    ''' Runs the sale search chosen by cmb_filtro, resetting totals and grid first; blank
    ''' sale-number bounds default to the full nine-digit range.
    ''' </summary>
    Sub Realizar_Pesquisa()

        vBandeira = True

        If txt_venda_inicial.Text = "" Then
            ' id_venda is compared as a quoted string, so these nine-character defaults bound the
            ' range by text order rather than numeric value.
            txt_venda_inicial.Text = "000000000"
        End If

        If txt_venda_final.Text = "" Then
            txt_venda_final.Text = "999999999"
        End If

        ' Totals go back to "0,00" before the grid is reloaded.
        lbl_soma_valor_promob.Text = "0,00"
        lbl_soma_valor_revisado.Text = "0,00"

        lbl_soma_valor_venda.Text = "0,00"
        lbl_soma_valor_liquido.Text = "0,00"
        lbl_soma_valor_custo.Text = "0,00"

        lbl_soma_valor_venda_convencional.Text = "0,00"
        lbl_soma_valor_liquido_convencional.Text = "0,00"
        lbl_soma_valor_custo_convencional.Text = "0,00"

        lbl_soma_valor_venda.Text = "0,00"
        lbl_soma_valor_custo_venda.Text = "0,00"

        lbl_soma_valor_custo_impostos.Text = "0,00"

        lbl_soma_valor_margem.Text = "0,00"
        txt_valor_total_venda.Text = "0,00"

        dbg_venda.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient

        If cmb_filtro.Text = "" Then
            ' When start and end sale numbers match, the start date drops to 01/01/2000 so the
            ' date range cannot hide that one sale.
            If txt_venda_inicial.Text = txt_venda_final.Text Then
                dt_data_inicial.Text = "01/01/2000"
            End If
            If txt_empresa.Text = "" Then
                TB.Open("Select * from venda_a where orc_val = 'ven' and id_venda >= '" & Escapar_Sql(txt_venda_inicial.Text) & "' and id_venda <= '" & Escapar_Sql(txt_venda_final.Text) & "' and data_venda >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and  data_venda <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' order by id_venda", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                TB.Open("Select * from venda_a where orc_val = 'ven' and id_empresa = '" & Escapar_Sql(txt_empresa.Text) & "' and id_venda >= '" & Escapar_Sql(txt_venda_inicial.Text) & "' and id_venda <= '" & Escapar_Sql(txt_venda_final.Text) & "' and data_venda >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and  data_venda <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' order by id_venda", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            End If

        Else
            If cmb_filtro.Text = "Nome" Then
                ' A name search also widens the start date to 01/01/2000, so only the end date
                ' limits it.
                dt_data_inicial.Value = ("01/01/2000")

                If txt_empresa.Text = "" Then
                    TB.Open("Select * from venda_a where orc_val = 'ven' and razao_social >= '" & Escapar_Sql(txt_filtro_inicial.Text) & "' and razao_social <= '" & Escapar_Sql(txt_filtro_final.Text) & "' and data_venda >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_venda <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' order by id_venda", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    ' This branch passes its values to Criar_Comando in the order of the ?
                    ' placeholders: company, name range, then the two dates.
                    TB.Open(Criar_Comando("Select * from venda_a where orc_val = 'ven' and id_empresa = ? and razao_social >= ? and razao_social <= ? and data_venda >= ? and data_venda <= ? order by id_venda", txt_empresa.Text, txt_filtro_inicial.Text, txt_filtro_final.Text, Format(dt_data_inicial.Value, "yyyy-MM-dd"), Format(dt_data_final.Value, "yyyy-MM-dd")), , 3, 3)
                End If

            Else
                ' Deposito, Fornecedor and N.Ped.Fabrica read venda_b into TBPesq rather than TB,
                ' load it with Carregar_Dados_Venda_B and exit, skipping Carregar_Grid, the
                ' montage and colour steps, the date reset and the tab switch below.
                If cmb_filtro.Text = "Deposito" Then
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = CursorLocationEnum.adUseClient

                    If txt_empresa.Text = "" Then
                        ' The deposit search keeps only items not yet delivered and applies no
                        ' date limit.
                        TBPesq.Open("Select * from venda_b where orc_val = 'ven' and id_venda >= '" & Escapar_Sql(txt_venda_inicial.Text) & "' and id_venda <= '" & Escapar_Sql(txt_venda_final.Text) & "' and id_deposito >= '" & Escapar_Sql(txt_filtro_inicial.Text) & "' and id_deposito <= '" & Escapar_Sql(txt_filtro_final.Text) & "' and mercadoria_entregue = 'Nao' order by id_venda", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    Else
                        TBPesq.Open("Select * from venda_b where orc_val = 'ven' and id_empresa = '" & Escapar_Sql(txt_empresa.Text) & "' and id_venda >= '" & Escapar_Sql(txt_venda_inicial.Text) & "' and id_venda <= '" & Escapar_Sql(txt_venda_final.Text) & "' and id_deposito >= '" & Escapar_Sql(txt_filtro_inicial.Text) & "' and id_deposito <= '" & Escapar_Sql(txt_filtro_final.Text) & "' and mercadoria_entregue = 'Nao' order by id_venda", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If

                    Carregar_Dados_Venda_B()
                    Ajustar_Tela_Venda_B()

                    Exit Sub
                Else
                    If cmb_filtro.Text = "Vendedor" Then
                        ' The seller filter matches id_usuario exactly from txt_filtro_inicial,
                        ' ignores the company field and sets no ordering.
                        TB.Open("Select * from venda_a where orc_val = 'ven' and id_usuario = '" & Escapar_Sql(txt_filtro_inicial.Text) & "' and  data_venda >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and  data_venda <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    Else
                        If cmb_filtro.Text = "Forma Pagamento" Then
                            ' The payment filter reads cmb_forma_pagamento, not the filter text
                            ' boxes, and has no date or company limit.
                            TB.Open("Select * from venda_a where orc_val = 'ven' and descricao_fp = '" & Escapar_Sql(cmb_forma_pagamento.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                        Else
                            If cmb_filtro.Text = "Fornecedor" Then
                                TBPesq = New ADODB.Recordset
                                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                                TBPesq.Open("Select * from venda_b where id_familia = '" & Escapar_Sql(txt_filtro_inicial.Text) & "'  and orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                                Carregar_Dados_Venda_B()
                                Ajustar_Tela_Venda_B()

                                Exit Sub
                            Else
                                If cmb_filtro.Text = "N.Ped.Fabrica" Then
                                    TBPesq = New ADODB.Recordset
                                    TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                                    TBPesq.Open("Select * from venda_b where numero_pedido_fornecedor = '" & Escapar_Sql(txt_filtro_inicial.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                                    Carregar_Dados_Venda_B()
                                    Ajustar_Tela_Venda_B()

                                    Exit Sub

                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If


        ' Carregar_Grid reads the still-open TB, so it must come before TB.Close.
        Carregar_Grid()

        TB.Close()


        ' Montage data is loaded only while chk_entrega is enabled.
        If chk_entrega.Enabled = True Then
            Carregar_Grid_Montagens()
        End If

        Carregar_Cores()

        ' Dates go back to the last 30 days ending now, so the next search starts from that
        ' window.
        dt_data_inicial.Value = Now.AddDays(-30)
        dt_data_final.Value = Now

        TabControl1.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' Enlarges dbg_venda_b to a fixed 1326 by 506 at the top-left of its container and shows it
    ''' with bt_direcional, the view used by every venda_b search.
    ''' </summary>
    Private Sub Ajustar_Tela_Venda_B()

        dbg_venda_b.Size = New Size(1326, 506)
        dbg_venda_b.Location = New Size(6, 7)
        dbg_venda_b.Visible = True
        bt_direcional.Visible = True

    End Sub


End Class
