' Lists payable installments from ct_pag for the company id held in frm_menu. The list can be
' narrowed by one of three combo boxes and by a due-date range, and it is shown in a grid with a
' running total. The grid can also be copied into a report table before a report form opens. Load
' fills the combo boxes, while the search button and F4 both run Rotina_Relatorio. All reads share
' the recordset TB and the connection Conexao, so each routine opens TB and closes it before the
' next one reuses it.
Imports ADODB
Imports SyroVo
Imports TalroLio
Public Class frm_pesq_cp_por_receita
    Private Sub frm_pesq_cp_por_receita_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar_Pesquisa()
        ElseIf e.KeyCode = Keys.F4 Then
            Call Rotina_Relatorio()
        End If
    End Sub
    ''' <summary>
    ''' Values bind in order to the ? placeholders, each sent as adVarChar text. The size is the
    ''' length of the value's string form, with a minimum of 1 so an empty or Nothing value still
    ''' gets a valid size; for example, "1234" gets size 4.
    ''' </summary>
    Private Function Novo_Comando(ByVal vSql As String, ByVal ParamArray vValores() As Object) As Command
        Dim cmd As New Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = vSql
        For Each vValor As Object In vValores
            Dim vTexto As String = Convert.ToString(vValor)
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vTexto)), vTexto))
        Next
        Return cmd
    End Function
    Private Sub Rotina_Relatorio()

        ' Any failing step is skipped and execution continues, which is why TB.State is checked
        ' before reading and before closing.
        On Error Resume Next

        dbg_pesquisa.Rows.Clear()

        vSoma_Total = 0
        txt_valor.Text = "0,00"

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient

        ' Only four cases open TB: no filter, or exactly one combo filled. With two or more
        ' filled, no branch runs, so TB stays closed and the grid stays empty with a total of
        ' 0,00.
        If cmb_tipo_despesa.Text = "" And cmb_historico_conta.Text = "" And cmb_conta_contabil.Text = "" Then
            TB.Open(Novo_Comando("Select * from ct_pag where id_empresa = ? order by data_vencimento", frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ElseIf cmb_tipo_despesa.Text <> "" And cmb_historico_conta.Text = "" And cmb_conta_contabil.Text = "" Then
            TB.Open(Novo_Comando("Select * from ct_pag where tipo_despesa = ? and  id_empresa = ? order by data_vencimento", cmb_tipo_despesa.Text, frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ElseIf cmb_tipo_despesa.Text = "" And cmb_historico_conta.Text <> "" And cmb_conta_contabil.Text = "" Then
            TB.Open(Novo_Comando("Select * from ct_pag where descricao_historico = ? and  id_empresa = ? order by data_vencimento", cmb_historico_conta.Text, frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ElseIf cmb_tipo_despesa.Text = "" And cmb_historico_conta.Text = "" And cmb_conta_contabil.Text <> "" Then
            TB.Open(Novo_Comando("Select * from ct_pag where descricao_conta_contabil = ? and id_empresa = ? order by data_vencimento", cmb_conta_contabil.Text, frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If

        If TB.State = ObjectStateEnum.adStateOpen AndAlso TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' The due-date range is applied row by row here rather than in the SQL, and both
                ' ends are inclusive.
                If (TB.Fields("data_vencimento").Value >= Format(dt_data_inicial.Value, "dd-MM-yyyy") And TB.Fields("data_vencimento").Value <= Format(dt_data_final.Value, "dd-MM-yyyy")) Then
                    Dim row As DataGridViewRow = New DataGridViewRow
                    row.CreateCells(dbg_pesquisa)
                    row.Cells(0).Value = TB.Fields("id_titulo").Value
                    row.Cells(1).Value = TB.Fields("id_parcela").Value
                    row.Cells(2).Value = TB.Fields("id_fornecedor").Value
                    ' Shown as dd/MM/yyyy text, which the report insert parses back with CDate.
                    row.Cells(3).Value = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")
                    row.Cells(4).Value = TB.Fields("tipo_despesa").Value
                    row.Cells(5).Value = TB.Fields("descricao_historico").Value
                    row.Cells(6).Value = TB.Fields("descricao_conta_contabil").Value
                    ' The value is formatted with the current culture's decimal separator, so it
                    ' can hold a comma that the report insert later turns into a dot.
                    row.Cells(7).Value = Format(TB.Fields("valor_total").Value, "0.00")
                    row.Cells(8).Value = TB.Fields("razao_social").Value
                    row.Cells(9).Value = TB.Fields("id_banco").Value
                    row.Cells(10).Value = TB.Fields("nosso_numero").Value

                    dbg_pesquisa.Rows.Add(row)

                    ' Only rows that passed the date range are added, so the total matches the
                    ' grid.
                    vSoma_Total = vSoma_Total + TB.Fields("valor_total").Value
                End If
                TB.MoveNext()
            Loop
        End If

        ' Closing here frees the shared TB for the other routines.
        If TB.State = ObjectStateEnum.adStateOpen Then TB.Close()

        txt_valor.Text = Format(vSoma_Total, "0.00")

        If chk_relatorio.Checked = True Then
            ' The table is emptied first, so it holds only the latest search. It is refilled from
            ' the grid, not from ct_pag, so the report matches what is displayed.
            Conexao.Execute("delete from rel_cp_por_receita")

            For i = 0 To dbg_pesquisa.RowCount - 1
                sql = "insert into rel_cp_por_receita(id_titulo,id_parcela,id_fornecedor,data_vencimento,tipo_despesa,descricao_historico,descricao_conta_contabil,valor_total,id_banco,nosso_numero,razao_social) values (?,?,?,?,?,?,?,?,?,?,?)"
                ' Cells are read by column name, with RazaoFornecedor supplying razao_social. The
                ' date is rewritten as yyyy/MM/dd, and a value such as "1234,50" is sent as
                ' "1234.50".
                Novo_Comando(sql, dbg_pesquisa.Rows(i).Cells("id_titulo").Value, dbg_pesquisa.Rows(i).Cells("id_parcela").Value, dbg_pesquisa.Rows(i).Cells("id_fornecedor").Value, Format(CDate(dbg_pesquisa.Rows(i).Cells("data_vencimento").Value), "yyyy/MM/dd"), dbg_pesquisa.Rows(i).Cells("tipo_despesa").Value, dbg_pesquisa.Rows(i).Cells("descricao_historico").Value, dbg_pesquisa.Rows(i).Cells("descricao_conta_contabil").Value, Replace(dbg_pesquisa.Rows(i).Cells("valor_total").Value, ",", "."), dbg_pesquisa.Rows(i).Cells("id_banco").Value, dbg_pesquisa.Rows(i).Cells("nosso_numero").Value, dbg_pesquisa.Rows(i).Cells("RazaoFornecedor").Value).Execute()
            Next

            ' The report form opens as an MDI child of frm_menu.
            frm_pesq_cp_por_receita_mostra.MdiParent = frm_menu
            frm_pesq_cp_por_receita_mostra.Show()
        End If

    End Sub

    ''' <summary>
    ''' Each loader reuses TB in turn, which works because each one closes it before returning.
    ''' </summary>
    Private Sub frm_pesq_cp_por_receita_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightSteelBlue
        Carregar_Tipos_de_Despesa()
        Carregar_Historico_Conta()
        Carregar_Conta_Contabil()
    End Sub
    Private Sub Carregar_Tipos_de_Despesa()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' Unlike the other two lists, no blank first item is added here, so clearing this filter
        ' depends on setting Text to an empty string.
        TB.Open("Select * from tipo_despesa order by tipo_despesa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_tipo_despesa.Items.Add(TB.Fields("tipo_despesa").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Historico_Conta()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The blank first item lets the user choose no filter. It is added only when the table
            ' has rows.
            cmb_historico_conta.Items.Add("")
            Do While Not TB.EOF
                cmb_historico_conta.Items.Add(TB.Fields("descricao_historico").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Conta_Contabil()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil order by descricao_conta_contabil", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_conta_contabil.Items.Add("")
            Do While Not TB.EOF
                cmb_conta_contabil.Items.Add(TB.Fields("descricao_conta_contabil").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Pesquisa()
    End Sub
    ''' <summary>
    ''' Empty texts send the next search to the unfiltered branch. The grid, the total and the date
    ''' pickers are left as they are.
    ''' </summary>
    Private Sub Rotina_Limpar_Pesquisa()
        cmb_tipo_despesa.Text = ""
        cmb_historico_conta.Text = ""
        cmb_conta_contabil.Text = ""
    End Sub
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Call Rotina_Relatorio()
    End Sub
End Class
