' Drives a sales-management search form over an ADO connection. One button lists assembly work in
' a date range with commissions and totals. Clicking a sale loads its header fields and its item,
' extra-cost and installment grids, and other handlers search purchase requisitions, update an
' account entry and check ids when a field loses focus. Every parameterised query goes through
' Criar_Comando, which binds values to the ? markers as text. The recordsets TB, TBPesq and
' TBPesq1 are shared across procedures, so each new query replaces what an earlier one left in
' them. Loading a sale depends on order, since later grid loads read values back from text boxes
' filled first.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Linq.Expressions
Imports System.Data.OleDb
Imports SyroVo.MXCNota
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' The assembler's commission percent is read first. If no user matches, vCOMISSAO stays 0
        ' and every commission cell below becomes zero.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from usuario where id_usuario = ?", txt_montador.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim vCOMISSAO As Double
        If TB.RecordCount > 0 Then

            vCOMISSAO = Format(TB.Fields("comissao").Value, "##0.00")

        End If

        ' The grid and total are reset before the query, so a search with no matches leaves an
        ' empty grid and a zero total.
        dbg_montagem.Rows.Clear()
        lbl_valor_total.Text = "0,00"


        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' With no assembler id the date range applies to all teams. Dates are sent as yyyy-MM-dd
        ' text, and both ends of the range are included by the >= and <= tests.
        If txt_montador.Text <> "" Then
            TB.Open(Criar_Comando("Select * from venda_b where equipe_montagem = ? and data_montagem_terminada >= ? And data_montagem_terminada <= ? order by id_venda", txt_montador.Text, Format(dt_data_inicial.Value, "yyyy-MM-dd"), Format(dt_data_final.Value, "yyyy-MM-dd")), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open(Criar_Comando("Select * from venda_b where data_montagem_terminada >= ? And data_montagem_terminada <= ? order by id_venda", Format(dt_data_inicial.Value, "yyyy-MM-dd"), Format(dt_data_final.Value, "yyyy-MM-dd")), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                Dim blank = New DataGridViewRow()
                ' Once reached, Resume Next stays in force for the rest of the procedure. A failed
                ' field read or a missing client then only leaves that cell unset, and the loop
                ' moves on.
                On Error Resume Next
                blank.CreateCells(dbg_montagem)

                blank.Cells(0).Value = TB.Fields("equipe_montagem").Value
                blank.Cells(1).Value = TB.Fields("id_venda").Value
                blank.Cells(2).Value = TB.Fields("id_montagem").Value

                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPesq.Open(Criar_Comando("Select * from cliente where id_cliente = ?", TB.Fields("id_cliente").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                TBPesq.MoveFirst()

                ' Cell 3 joins the client id and the client's razao_social with " - " between
                ' them.
                blank.Cells(3).Value = TB.Fields("id_cliente").Value & " - " & TBPesq.Fields("razao_social").Value
                TBPesq.Close()
                blank.Cells(4).Value = TB.Fields("descricao_produto").Value

                blank.Cells(5).Value = Format(TB.Fields("data_montagem_terminada").Value, "dd/MM/yyyy")

                blank.Cells(6).Value = Format(TB.Fields("valor_para_montador").Value, "Currency")

                ' Cell 7 is the amount times the commission percent. For example, 200 at 10
                ' percent gives 20, shown in Currency format.
                blank.Cells(7).Value = Format(TB.Fields("valor_para_montador").Value * (vCOMISSAO / 100), "Currency")
                blank.Cells(8).Value = TB.Fields("id_interno").Value

                dbg_montagem.Rows.Add(blank)

                TB.MoveNext()

            Loop

        End If

        lbl_valor_total.Text = "0,00"
        lbl_valor_deflacionado.Text = "0,00"
        ' A second pass over the finished grid. Rows whose sale still has a service order not
        ' marked Terminado for the assembler named in cmb_montador turn red. The currency strings
        ' in cells 6 and 7 are added into the two labels, and each label carries its running total
        ' between iterations.
        For I As Integer = 0 To dbg_montagem.RowCount - 1

            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from ordem_servico where id_venda = ? and Montador = ? and status <> ?", dbg_montagem.Rows(I).Cells(1).Value, cmb_montador.Text, "Terminado"), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                dbg_montagem.Rows(I).DefaultCellStyle.ForeColor = Color.Red
            End If

            lbl_valor_total.Text = Format(CDbl(lbl_valor_total.Text) + CDbl(dbg_montagem.Rows(I).Cells(6).Value), "Currency")
            lbl_valor_deflacionado.Text = Format(CDbl(lbl_valor_deflacionado.Text) + CDbl(dbg_montagem.Rows(I).Cells(7).Value), "Currency")
        Next I

    End Sub

    ''' <summary>
    ''' Applies the same red marking as the second pass of Button3_Click without touching the
    ''' totals. Rows are only ever set to red here, never reset to another colour.
    ''' </summary>
    Private Sub Gerar_Cores_Montagem()

        For I As Integer = 0 To dbg_montagem.RowCount - 1

            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from ordem_servico where id_venda = ? and Montador = ? and status <> ?", dbg_montagem.Rows(I).Cells(1).Value, cmb_montador.Text, "Terminado"), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                dbg_montagem.Rows(I).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Resolves the typed company name to its id in txt_empresa. Clearing the name clears the id,
    ''' and an unknown name shows a notice while txt_empresa keeps its previous value.
    ''' </summary>
    Private Sub cmb_empresa_LostFocus(sender As Object, e As EventArgs) Handles cmb_empresa.LostFocus
        If cmb_empresa.Text <> "" Then
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from empresa where razao_social = ?", cmb_empresa.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TBPesq.RecordCount > 0 Then
                On Error Resume Next
                txt_empresa.Text = TBPesq.Fields("id_empresa").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")

            End If
            TBPesq.Close()
        Else
            txt_empresa.Text = ""
        End If

    End Sub

    Private Sub dbg_venda_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_venda.CellContentClick
        ' Pesquisar_Venda only ever shows this label, so it is hidden here first to drop the
        ' previous sale's link.
        lbl_venda_relacionada.Visible = False
        Call Pesquisar_Venda()
    End Sub

    Public Sub Pesquisar_Venda()
        ' Resume Next covers the whole procedure. A missing field or an empty grid selection skips
        ' the failing line instead of stopping the load.
        On Error Resume Next
        Call Limpar_Dados_Venda()

        ' The sale id comes from the first column of the selected row of dbg_venda and is kept in
        ' vPesquisa0 for Carregar_Dados_Custo_Adicional.
        vPesquisa0 = dbg_venda.Item(0, dbg_venda.CurrentRow.Index).Value

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            On Error Resume Next
            txt_vendedor.Text = TB.Fields("nome_usuario").Value
            txt_previsao_entrega.Text = TB.Fields("data_entrega").Value
            txt_id_atendimento.Text = TB.Fields("id_atendimento").Value
            txt_descricao_cp.Text = TB.Fields("descricao_cp").Value
            txt_descricao_fp.Text = TB.Fields("descricao_fp").Value
            txt_coeficiente_cp.Text = TB.Fields("coeficiente_cp").Value
            txt_id_orcamento.Text = TB.Fields("id_orcamento").Value
            txt_observacao_geral.Text = TB.Fields("observacao_geral").Value
            txt_codigo_venda.Text = vPesquisa0

            ' Zeroed first so that, if the division below fails, the coefficient stays 0 instead
            ' of keeping the previous sale's value. For example, a net value of 900 over a total
            ' of 1000 gives 0.9.
            VCoeficienteLiquido = 0

            VCoeficienteLiquido = CDbl(TB.Fields("valor_liquido_venda").Value / TB.Fields("total_geral").Value)

            lbl_nome_do_computador.Text = TB.Fields("nome_do_computador").Value
            If TB.Fields("feedback").Value <> "" Then
                BT_FB.Visible = True
            Else
                BT_FB.Visible = False
            End If

            If TB.Fields("id_venda_relacionada").Value <> "" Then
                lbl_venda_relacionada.Visible = True
                lbl_venda_relacionada.Text = "Venda relacionada " & TB.Fields("id_venda_relacionada").Value
            End If

            ' Order matters here. The item grid reads txt_codigo_venda and the installment grid
            ' reads txt_id_orcamento, both filled above, and each colour pass runs after its grid
            ' is loaded. Carregar_Cores_Venda_B also runs inside Carregar_Grid_promob, so the item
            ' colours are applied twice.
            Call Carregar_Grid_promob()
            Call Carregar_Cores_Produtos_Pago()
            Call Carregar_Grid_Parcelamento()
            Call Carregar_Cor_Parcelamento()
            Call Carregar_Cores_Venda_B()

        End If

    End Sub

    ''' <summary>
    ''' Turns red any installment with a value in the falta column. The blank row appended after the
    ''' installments holds Nothing, which VB compares as equal to an empty string, so that row stays
    ''' uncoloured.
    ''' </summary>
    Private Sub Carregar_Cor_Parcelamento()
        For I As Integer = 0 To DBG_VENCIMENTOS.RowCount - 1
            If DBG_VENCIMENTOS.Rows(I).Cells("falta").Value <> "" Then
                DBG_VENCIMENTOS.Rows(I).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Lists the installments of the budget in txt_id_orcamento. The grid is cleared only when at
    ''' least one installment exists, and an empty row is appended after the last one.
    ''' </summary>
    Sub Carregar_Grid_Parcelamento()

        TBPesq1 = New ADODB.Recordset
        TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq1.Open(Criar_Comando("Select * from parcelamento where id_orcamento = ?", txt_id_orcamento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq1.RecordCount > 0 Then

            TBPesq1.MoveFirst()
            Dim blank1 As DataGridViewRow
            Dim blank As DataGridViewRow
            DBG_VENCIMENTOS.Rows.Clear()
            Do While Not TBPesq1.EOF

                blank1 = New DataGridViewRow()


                blank1.CreateCells(DBG_VENCIMENTOS)

                blank1.Cells(0).Value = TBPesq1.Fields("id_parcela").Value
                vValor_Parcelas = Format(TBPesq1.Fields("valor").Value, "#0.00")

                blank1.Cells(1).Value = Format(vValor_Parcelas, "#0.00")

                blank1.Cells(2).Value = Format(TBPesq1.Fields("vencimento").Value, "dd/MM/yyyy")
                blank1.Cells(3).Value = TBPesq1.Fields("falta").Value

                DBG_VENCIMENTOS.Rows.Add(blank1)

                TBPesq1.MoveNext()
            Loop
            blank = New DataGridViewRow()
            DBG_VENCIMENTOS.Rows.Add(blank)
        End If
    End Sub

    Private Sub Carregar_Cores_Produtos_Pago()
    End Sub

    ''' <summary>
    ''' Clears the item grid and opens the sale's venda_b rows in TBPesq before
    ''' Carregar_Dados_Venda_B runs. Extra costs are then appended below those rows, and the colours
    ''' are applied last so they cover both kinds of row.
    ''' </summary>
    Private Sub Carregar_Grid_promob()

        dbg_venda_b.Rows.Clear()

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Criar_Comando("Select * from venda_b where id_venda = ?", txt_codigo_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Call Carregar_Dados_Venda_B()
        Call Carregar_Dados_Custo_Adicional()
        Call Carregar_Cores_Venda_B()

    End Sub

    ''' <summary>
    ''' Adds one row per extra cost of the current sale, keyed by vPesquisa0, which holds the same
    ''' id as txt_codigo_venda. Only the quantity, description and cost cells are set, and the other
    ''' cells stay empty.
    ''' </summary>
    Private Sub Carregar_Dados_Custo_Adicional()

        TBPesq1 = New ADODB.Recordset
        TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq1.Open(Criar_Comando("Select * from custo_adicional_venda where id_venda = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPesq1.RecordCount > 0 Then

            TBPesq1.MoveFirst()

            Do While Not TBPesq1.EOF

                Dim blank = New DataGridViewRow()
                On Error Resume Next
                blank.CreateCells(dbg_venda_b)

                blank.Cells(1).Value = TBPesq1.Fields("quantidade").Value
                blank.Cells(2).Value = TBPesq1.Fields("descricao").Value
                blank.Cells(4).Value = Format(TBPesq1.Fields("custo_adicional").Value, "####0.00")

                dbg_venda_b.Rows.Add(blank)

                TBPesq1.MoveNext()

            Loop

        End If

    End Sub

    ''' <summary>
    ''' Colours the item grid cell by cell. A negative value in column 8 and a value of 32 or more
    ''' in column 5 show white on black. A non-empty column 19 turns the row red and otherwise
    ''' black, and Sim in column 20 makes column 1 green.
    ''' </summary>
    Private Sub Carregar_Cores_Venda_B()
        For I As Integer = 0 To dbg_venda_b.RowCount - 1

            ' IsNumeric keeps a cell that is not a number out of the two number checks. With Resume
            ' Next in force, an error on one line does not stop the row's other checks.
            On Error Resume Next

            If IsNumeric(dbg_venda_b.Rows(I).Cells(8).Value) AndAlso CDbl(dbg_venda_b.Rows(I).Cells(8).Value) < 0 Then
                dbg_venda_b.Rows(I).Cells(8).Style.BackColor = Color.Black
                dbg_venda_b.Rows(I).Cells(8).Style.ForeColor = Color.White
            End If

            If IsNumeric(dbg_venda_b.Rows(I).Cells(5).Value) AndAlso CDbl(dbg_venda_b.Rows(I).Cells(5).Value) >= 32 Then
                dbg_venda_b.Rows(I).Cells(5).Style.BackColor = Color.Black
                dbg_venda_b.Rows(I).Cells(5).Style.ForeColor = Color.White
            End If

            If dbg_venda_b.Rows(I).Cells(19).Value <> "" Then
                dbg_venda_b.Rows(I).DefaultCellStyle.ForeColor = Color.Red
            Else
                dbg_venda_b.Rows(I).DefaultCellStyle.ForeColor = Color.Black
            End If

            If dbg_venda_b.Rows(I).Cells(20).Value = "Sim" Then

                dbg_venda_b.Rows(I).Cells(1).Style.BackColor = Color.Green
                dbg_venda_b.Rows(I).Cells(1).Style.ForeColor = Color.White

            End If
        Next
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call Pesquisar_Requisicao()
    End Sub

    ''' <summary>
    ''' Lists purchase requisition lines, filtered by cmb_produto_comprado when it has text. The
    ''' unfiltered query has no parameters, so it is opened directly on Conexao.
    ''' </summary>
    Sub Pesquisar_Requisicao()

        dbg_requisicao.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If cmb_produto_comprado.Text <> "" Then
            TB.Open(Criar_Comando("Select * from requisicao_compra_b where produto_comprado = ?", cmb_produto_comprado.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select * from requisicao_compra_b", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                Dim blank = New DataGridViewRow()
                On Error Resume Next
                blank.CreateCells(dbg_requisicao)

                blank.Cells(0).Value = TB.Fields("id_interno").Value
                blank.Cells(1).Value = TB.Fields("cod_requisicao").Value
                blank.Cells(2).Value = TB.Fields("id_venda").Value
                blank.Cells(3).Value = TB.Fields("id_ambiente").Value
                blank.Cells(4).Value = Format(TB.Fields("quantidade").Value, "##0.00")
                blank.Cells(5).Value = TB.Fields("descricao").Value
                blank.Cells(6).Value = TB.Fields("produto_comprado").Value
                blank.Cells(7).Value = TB.Fields("nome_causador").Value
                blank.Cells(8).Value = TB.Fields("nome_fornecedor").Value
                blank.Cells(9).Value = TB.Fields("id_interno").Value

                dbg_requisicao.Rows.Add(blank)

                TB.MoveNext()

            Loop

        End If

        ' Rows whose cell 6 holds anything but Sim turn red, Não included. When the cell is Sim
        ' the ElseIf test is always true, so those rows turn green.
        For I As Integer = 0 To dbg_requisicao.RowCount - 1
            If dbg_requisicao.Rows(I).Cells(6).Value <> "Sim" Then
                dbg_requisicao.Rows(I).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_requisicao.Rows(I).Cells(6).Value <> "Não" Then
                dbg_requisicao.Rows(I).DefaultCellStyle.ForeColor = Color.Green
            End If
        Next I

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' CInt requires the entry id to be an integer, and Criar_Comando turns it back into text
        ' for the parameter. After the update the form is cleared and focus returns to
        ' cmb_razao_social.
        If txt_id_lancamento.Text <> "" Then
            sql = "update conta_corrente_fabrica set assistencia = ? where id_interno = ?"
            Criar_Comando(sql, cmb_assistencia.Text, CInt(txt_id_lancamento.Text)).Execute()
            Limpar_Form()
            cmb_razao_social.Focus()
        End If
    End Sub

    Private Sub txt_id_montagem_LostFocus(sender As Object, e As EventArgs) Handles txt_id_montagem.LostFocus
        If txt_id_montagem.Text <> "" Then
            ' The id is left-padded with zeros to nine characters before lookup, so 42 becomes
            ' 000000042, and the padded form stays in the box. If no assembly matches, focus is
            ' sent back to the field.
            txt_id_montagem.Text = txt_id_montagem.Text.PadLeft(9, "0"c)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from montagem where id_montagem = ?", txt_id_montagem.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then
                MsgBox("Id de montagem não encontrado.", MsgBoxStyle.Information, "Informação.")
                txt_id_montagem.Focus()
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Builds a command on Conexao with one input parameter per value, bound in order to the ?
    ''' markers of sqlTexto. Every value is sent as adVarChar text, with Nothing and DBNull becoming
    ''' an empty string. The declared size is at least 1, so an empty value still gets a valid
    ''' variable-length parameter.
    ''' </summary>
    Private Function Criar_Comando(ByVal sqlTexto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sqlTexto
        For Each valor As Object In valores
            Dim texto As String = If(valor Is Nothing OrElse IsDBNull(valor), "", CStr(valor))
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, texto.Length), texto))
        Next
        Return cmd
    End Function


End Class
