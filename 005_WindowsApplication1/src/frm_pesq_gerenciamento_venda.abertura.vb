' Builds a sales search and follow-up screen whose load handler fills the filter combo boxes from
' database tables, sets the start date 30 days back, runs the search and shows Button1 only for
' the "Administrativo" agenda type. Each loader replaces the shared recordset TB with a new
' client-side query over Conexao and copies one column per row into a combo box or grid.
' Carregar_Resumo rebuilds the pending-sales summary grids in a fixed order. Abrir_TBPesq runs a
' second query, keyed by one sale number, into the shared TBPesq recordset while TB is still being
' walked, so grid rows can be completed with data from a related table.
Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A non-empty sale number is padded on the left with zeros to nine characters, so "123"
    ''' becomes "000000123"; text of nine or more characters is left as it is.
    ''' </summary>
    Private Sub txt_venda_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_venda_inicial.LostFocus
        If txt_venda_inicial.Text <> "" Then
            txt_venda_inicial.Text = txt_venda_inicial.Text.PadLeft(9, "0")
        End If
    End Sub

    ''' <summary>
    ''' The final number is padded the same way, but if it is left empty it takes the initial
    ''' number's text as it stands, so the range becomes that one sale.
    ''' </summary>
    Private Sub txt_venda_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_venda_final.LostFocus
        If txt_venda_final.Text <> "" Then
            txt_venda_final.Text = txt_venda_final.Text.PadLeft(9, "0")
        Else
            txt_venda_final.Text = txt_venda_inicial.Text
        End If
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form, and F12 opens the product cost form through its default instance.
    ''' </summary>
    Private Sub frm_pesq_gerenciamento_venda_KeyDown(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F12 Then
            frm_pesq_gerenciamento_venda_custo_produto.Show()
        End If
    End Sub
    Private Sub frm_pesq_gerenciamento_venda_KeyPress(ByVal sender As Object, _
                                              ByVal e As System.Windows.Forms.KeyPressEventArgs)

        'Caso seja um Enter
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            'Ignoramos que uma tecla foi precionada
            e.Handled = True
            'Simulamos que foi precionado um Tab
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' The combo lists are filled before Realizar_Pesquisa runs, and the start date is moved back
    ''' before the search, so the first result already covers the 30-day window.
    ''' </summary>
    Private Sub frm_pesq_gerenciamento_venda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dbg_venda.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_notas.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_venda_b.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Carregar_Forma_pagamento()
        Carregar_Montador()
        Carregar_Empresa()
        Carregar_Familia()
        Carregar_Vendedor()
        Carregar_Deposito()
        Carregar_Cliente_Credito()
        ' The 30 days are subtracted from whatever value the start date picker holds when the form
        ' loads.
        dt_data_inicial.Value = dt_data_inicial.Value.AddDays(-30)
        Realizar_Pesquisa()
        ' The comparison is exact, so any other value or any other casing of the agenda type hides
        ' Button1.
        If vTipo_AGenda = "Administrativo" Then
            Button1.Visible = True
        Else
            Button1.Visible = False
        End If

        vTipoIndicador = "C"
        TabControl1.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' Each loader makes a new client-side recordset in TB, and the client cursor is what makes
    ''' RecordCount a real count for the empty check below. Items are appended without clearing the
    ''' list, so calling a loader a second time repeats every entry.
    ''' </summary>
    Private Sub Carregar_Deposito()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from deposito", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                On Error Resume Next
                cmb_deposito.Items.Add(TB.Fields("descricao_deposito").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    Private Sub Carregar_Cliente_Credito()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_cliente_credito.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Puts architect names into the same cmb_cliente_credito combo that holds client names, in the
    ''' order of the nome column.
    ''' </summary>
    Private Sub Carregar_Arquiteto_Credito()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from arquiteto order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_cliente_credito.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' The caller must already have created TBPesq with a client cursor, as every caller here does.
    ''' The SQL must contain exactly one ? placeholder, which receives Id_Venda as a varchar input
    ''' of up to 255 characters.
    ''' </summary>
    Private Sub Abrir_TBPesq(ByVal Sql As String, ByVal Id_Venda As Object)
        Dim Comando As New ADODB.Command
        Comando.ActiveConnection = Conexao
        Comando.CommandText = Sql
        Comando.Parameters.Append(Comando.CreateParameter("id_venda", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Id_Venda))
        TBPesq.Open(Comando, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Lists items of confirmed sales ('ven') that are not planned products and have an empty
    ''' supplier order number. Each row also gets the client name of its sale, taken from venda_a.
    ''' </summary>
    Private Sub Rotina_Filtrar_Produtos()

        dbg_produto_planejado.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_b where produto_planejado = 'Nao' and numero_pedido_fornecedor = '' and orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Dim linha As DataGridViewRow

            TB.MoveFirst()
            Do While Not TB.EOF
                linha = New DataGridViewRow
                linha.CreateCells(dbg_produto_planejado)
                linha.Cells(0).Value = TB.Fields("id_venda").Value
                linha.Cells(1).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                linha.Cells(2).Value = TB.Fields("descricao_produto").Value
                linha.Cells(3).Value = Format(TB.Fields("quantidade").Value, "##0.00")
                linha.Cells(4).Value = TB.Fields("autorizado_compra").Value
                linha.Cells(5).Value = TB.Fields("id_interno").Value


                ' A new TBPesq is opened for every item and closed after it is read, so the lookup
                ' never reuses an open recordset.
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Abrir_TBPesq("Select * from venda_a where id_venda = ?", TB.Fields("id_venda").Value)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    linha.Cells(6).Value = TBPesq.Fields("razao_social").Value
                End If
                TBPesq.Close()

                dbg_produto_planejado.Rows.Add(linha)

                TB.MoveNext()
            Loop

        End If

        ' The colouring runs after the grid is fully built: "Nao" in the authorised column gives
        ' red text, "Sim" gives green, and any other value keeps the default colour.
        For I = 0 To dbg_produto_planejado.RowCount - 1
            On Error Resume Next
            If Convert.ToString(dbg_produto_planejado.Rows(I).Cells(4).Value) = "Nao" Then

                dbg_produto_planejado.Rows(I).DefaultCellStyle.ForeColor = Color.Red

            ElseIf Convert.ToString(dbg_produto_planejado.Rows(I).Cells(4).Value) = "Sim" Then

                dbg_produto_planejado.Rows(I).DefaultCellStyle.ForeColor = Color.Green

            End If
        Next
    End Sub
    ''' <summary>
    ''' Public so other code can refresh every summary grid. The loaders share TB, so they run one
    ''' after another and each one leaves TB on its own query.
    ''' </summary>
    Public Sub Carregar_Resumo()
        Carregar_Resumo_Contrato()
        Carregar_Resumo_Financeiro()
        Carregar_Resumo_Assistencia()
        Carregar_Resumo_Anotacao()
        Carregar_Resumo_Montagem()

    End Sub
    ''' <summary>
    ''' The SQL already limits the rows to the two roles, and the loop checks the role again. Only
    ''' rows whose funcionario_ativo is "Sim" are added, and each name goes into the three combos at
    ''' once so they stay the same.
    ''' </summary>
    Private Sub Carregar_Vendedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where cargo = 'Vendedor' or cargo = 'Gerente' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                If TB.Fields("funcionario_ativo").Value = "Sim" Then
                    If TB.Fields("cargo").Value = "Vendedor" Or TB.Fields("cargo").Value = "Gerente" Then
                        cmb_descricao_vendedor.Items.Add(TB.Fields("nome").Value)
                        cmb_usuario_pesq.Items.Add(TB.Fields("nome").Value)
                        cmb_conferente.Items.Add(TB.Fields("nome").Value)
                    End If
                End If
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Shows unfinished confirmed sales, ordered by delivery date, but only those with at least one
    ''' planned product in venda_b. Sales with no planned item are left out.
    ''' </summary>
    Private Sub Carregar_Resumo_Montagem()

        dbg_previsao_montagem.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where servico_terminado = 'Nao' and orc_val = 'Ven' order by data_entrega", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then


            TB.MoveFirst()

            Do While Not TB.EOF

                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The "Sim" literal is built into the SQL text, while the sale number goes through
                ' the parameter.
                Abrir_TBPesq("Select * from venda_b where id_venda = ? and produto_planejado = '" & "Sim" & "'", TB.Fields("id_venda").Value)
                If TBPesq.RecordCount > 0 Then

                    Dim linha As DataGridViewRow

                    linha = New DataGridViewRow
                    linha.CreateCells(dbg_previsao_montagem)
                    linha.Cells(0).Value = TB.Fields("id_venda").Value
                    linha.Cells(1).Value = Format(TB.Fields("data_entrega").Value, "dd/MM/yyyy")
                    linha.Cells(2).Value = TB.Fields("razao_social").Value
                    linha.Cells(3).Value = Format(TB.Fields("total_geral").Value, "##0.00")
                    linha.Cells(4).Value = TB.Fields("observacao_entrega").Value
                    linha.Cells(5).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                    linha.Cells(6).Value = TB.Fields("id_empresa").Value
                    linha.Cells(7).Value = TB.Fields("nome_usuario").Value
                    dbg_previsao_montagem.Rows.Add(linha)
                End If


                TB.MoveNext()
            Loop


        End If

        ' The second pass reads the grid back rather than TB, so it colours exactly the rows that
        ' passed the planned-product filter.
        For I = 0 To dbg_previsao_montagem.RowCount - 1
            ' The cells hold dd/MM/yyyy text, which is turned back into Date here.
            Dim Data_Grid_Fim As Date = dbg_previsao_montagem.Rows(I).Cells(5).Value
            Dim Data_Grid_Ini As Date = dbg_previsao_montagem.Rows(I).Cells(1).Value

            ' DateDiff returns Data_Grid_Ini minus Data_Grid_Fim, that is delivery date minus sale
            ' date. For a sale on 01/03 with delivery on 20/03, Dias is 19, so with
            ' vPrazo_Entrega_Futura at 15 the row turns light sky blue.
            Dim Dias As Integer = DateDiff(DateInterval.Day, Data_Grid_Fim, Data_Grid_Ini)
            If Dias > vPrazo_Entrega_Futura Then
                dbg_previsao_montagem.Rows(I).DefaultCellStyle.BackColor = Color.LightSkyBlue
            End If
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Red text marks a sale that any purchase invoice item in nf_compra_b refers to. It is
            ' applied on top of the blue background, so a row can have both.
            Abrir_TBPesq("Select * from nf_compra_b where id_venda = ?", dbg_previsao_montagem.Rows(I).Cells(0).Value)
            If TBPesq.RecordCount > 0 Then

                dbg_previsao_montagem.Rows(I).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next

    End Sub
    ''' <summary>
    ''' Lists every sale whose contract is not yet marked done, whatever its orc_val. Rows with an
    ''' empty sale number are excluded.
    ''' </summary>
    Private Sub Carregar_Resumo_Contrato()

        dbg_contratos_pendentes.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where contrato_ok = 'Nao' and id_venda <> ''", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Dim linha As DataGridViewRow
            TB.MoveFirst()
            Do While Not TB.EOF
                linha = New DataGridViewRow
                linha.CreateCells(dbg_contratos_pendentes)
                linha.Cells(0).Value = TB.Fields("id_venda").Value
                linha.Cells(1).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                linha.Cells(2).Value = TB.Fields("razao_social").Value
                linha.Cells(3).Value = Format(TB.Fields("total_geral").Value, "##0.00")
                linha.Cells(4).Value = TB.Fields("id_empresa").Value
                linha.Cells(5).Value = TB.Fields("nome_usuario").Value
                dbg_contratos_pendentes.Rows.Add(linha)
                TB.MoveNext()
            Loop

        End If

    End Sub

    ''' <summary>
    ''' Lists confirmed sales whose post-dated cheque is still marked as not received, using the
    ''' same six columns as the contract grid.
    ''' </summary>
    Private Sub Carregar_Resumo_Financeiro()

        dbg_financeiro_pendente.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where cheque_pre_recebido = 'Nao' and orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                Dim linha As DataGridViewRow

                linha = New DataGridViewRow
                linha.CreateCells(dbg_financeiro_pendente)
                linha.Cells(0).Value = TB.Fields("id_venda").Value
                linha.Cells(1).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                linha.Cells(2).Value = TB.Fields("razao_social").Value
                linha.Cells(3).Value = Format(TB.Fields("total_geral").Value, "##0.00")
                linha.Cells(4).Value = TB.Fields("id_empresa").Value
                linha.Cells(5).Value = TB.Fields("nome_usuario").Value
                dbg_financeiro_pendente.Rows.Add(linha)


                TB.MoveNext()
            Loop

        End If

    End Sub


End Class
