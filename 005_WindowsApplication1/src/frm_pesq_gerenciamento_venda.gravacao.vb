' Form actions for one sale and its products. Most handlers read the sale code in
' txt_codigo_venda, open a client-side ADODB recordset on venda_a in the shared TB, and switch one
' Sim/Nao style flag with an UPDATE run through Conexao. The two save routines go through the
' product grid dbg_venda_b and write cost, deposit and supplier order number back to venda_b.
' Salvando_Custo_CCorrente also posts a debit with a running balance and a royalty into
' conta_corrente_fabrica. Every statement is built as text in the shared sql variable, with values
' passed through Sql_Texto first.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.IO.File
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Math
Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs both the assembly id and the assembler text. Only the id box is cleared afterwards, so
    ''' the same assembler stays filled in for the next assembly id typed.
    ''' </summary>
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        If txt_id_montagem.Text <> "" Then
            If txt_montador.Text <> "" Then
                ' The assembler text is stored as id_equipe. Both values go through Sql_Texto so
                ' quotes in them do not end the SQL literal early.
                sql = "update montagem set id_equipe = '" & Sql_Texto(txt_montador.Text) & "' where id_montagem = '" & Sql_Texto(txt_id_montagem.Text) & "'"
                Conexao.Execute(sql)
                txt_id_montagem.Text = ""
            Else
                MsgBox("Informe o montador.", vbInformation + vbOKOnly, "Falta de dados.")
                cmb_montador.Focus()
            End If
        Else
            MsgBox("Informar id de montagem.", vbInformation + vbOKOnly, "Falta de dados.")
            txt_id_montagem.Focus()
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frm_cad_valor_promob_venda.Show()
    End Sub

    ''' <summary>
    ''' MdiParent is set before Show so the agenda opens inside the frm_menu window.
    ''' </summary>
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        frm_agenda.MdiParent = frm_menu
        frm_agenda.Show()
    End Sub


    ''' <summary>
    ''' Clears only the sale header text boxes; grids and the customer combo keep their contents.
    ''' </summary>
    Private Sub Limpar_Dados_Venda()
        txt_vendedor.Text = ""
        txt_previsao_entrega.Text = ""
        txt_descricao_cp.Text = ""
        txt_descricao_fp.Text = ""
        txt_coeficiente_cp.Text = ""
        txt_id_atendimento.Text = ""
        txt_id_orcamento.Text = ""
        txt_codigo_venda.Text = ""
        txt_observacao_geral.Text = ""
    End Sub

    Private Sub dbg_venda_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_venda.CellEnter

    End Sub

    ''' <summary>
    ''' Runs the sale search each time focus enters the grid, so the grid is reloaded on every
    ''' entry.
    ''' </summary>
    Private Sub dbg_venda_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbg_venda.Enter
        Call Pesquisar_Venda()
    End Sub

    ''' <summary>
    ''' Switches cheque_pre_recebido between Sim and Nao. Either way the current day is written to
    ''' acompanhamento.liberacao_financeira_real; any other stored value changes nothing. The
    ''' financial summary is reloaded afterwards.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        If txt_codigo_venda.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.Fields("cheque_pre_recebido").Value = "Sim" Then
                ' The date is written as year-month-day text built with Format(Now, "yyyy-MM-dd").
                sql = "update acompanhamento set liberacao_financeira_real = '" & Format(Now, "yyyy-MM-dd") & "' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                Conexao.Execute(sql)
                sql = "update venda_a set cheque_pre_recebido = 'Nao' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                Conexao.Execute(sql)
            Else
                If TB.Fields("cheque_pre_recebido").Value = "Nao" Then
                    sql = "update acompanhamento set liberacao_financeira_real = '" & Format(Now, "yyyy-MM-dd") & "' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                    Conexao.Execute(sql)
                    sql = "update venda_a set cheque_pre_recebido = 'Sim' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                    Conexao.Execute(sql)
                End If
            End If
            Call Carregar_Resumo_Financeiro()
        Else
            MsgBox("Informe o código do pedido para efetuar a liberação financeira", vbInformation + vbOKOnly, "Informação.")
        End If
    End Sub

    ''' <summary>
    ''' Switches servico_terminado between Nao and LbM only. A sale in any other state, such as Sim,
    ''' is left as it is.
    ''' </summary>
    Private Sub bt_libera_montagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_libera_montagem.Click
        If txt_codigo_venda.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The literals 0 and -1 are the ADODB values adOpenForwardOnly and adLockUnspecified;
            ' the recordset is only read here.
            TB.Open("Select * from venda_a where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, 0, -1)
            If TB.Fields("servico_terminado").Value = "Nao" Then
                sql = "update venda_a set servico_terminado = 'LbM' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                Conexao.Execute(sql)
            Else
                If TB.Fields("servico_terminado").Value = "LbM" Then
                    sql = "update venda_a set servico_terminado = 'Nao' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                    Conexao.Execute(sql)
                End If
            End If
        End If
    End Sub

    Private Sub Label38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label38.Click

    End Sub

    ''' <summary>
    ''' The sale code is copied into the cost form after Show, and focus is put on that field.
    ''' </summary>
    Private Sub bt_custo_adicional_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_custo_adicional.Click
        frm_cad_custo_adicional_venda.MdiParent = frm_menu
        frm_cad_custo_adicional_venda.Show()
        frm_cad_custo_adicional_venda.txt_id_venda.Text = txt_codigo_venda.Text
        frm_cad_custo_adicional_venda.txt_id_venda.Focus()
    End Sub

    Private Sub bt_salva_geral_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_salva_geral.Click
        Call Salvando_Dados_Produtos()
    End Sub

    ''' <summary>
    ''' Switches finalizado between Nao and Sim; any other value is left unchanged.
    ''' </summary>
    Private Sub bt_finalizado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_finalizado.Click
        If txt_codigo_venda.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.Fields("finalizado").Value = "Nao" Then
                sql = "update venda_a set finalizado = 'Sim' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                Conexao.Execute(sql)
            Else
                If TB.Fields("finalizado").Value = "Sim" Then
                    sql = "update venda_a set finalizado = 'Nao' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                    Conexao.Execute(sql)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' The general observation is written only when the box is not empty, so clearing the box never
    ''' erases a stored observation. Each grid row is then read by column index: 0 internal id, 4
    ''' cost, 12 deposit, 3 supplier order number.
    ''' </summary>
    Private Sub Salvando_Dados_Produtos()
        If txt_observacao_geral.Text <> "" Then
            sql = "update venda_a set observacao_geral = '" & Sql_Texto(txt_observacao_geral.Text) & "' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
            Conexao.Execute(sql)
        End If

        Dim Contador As Integer
        Dim vFalha_Produto As Boolean = False
        For Contador = 0 To dbg_venda_b.RowCount - 1 Step 1
            On Error Resume Next
            Dim vVvidint As Integer = dbg_venda_b.Rows(Contador).Cells(0).Value
            ' The cost becomes a Double, and Strings.Replace turns it back into culture-formatted
            ' text. On a comma-decimal system 12,5 becomes "12,5", and the replace makes it "12.5"
            ' for SQL.
            Dim vVvalor_Custo As Double = dbg_venda_b.Rows(Contador).Cells(4).Value
            Dim vVDeposito As String = dbg_venda_b.Rows(Contador).Cells(12).Value
            Dim vVfornecedor As String = dbg_venda_b.Rows(Contador).Cells(1).Value
            Dim vVpedidofornecedor As String = dbg_venda_b.Rows(Contador).Cells(3).Value

            ' The internal id is an Integer, so it goes into the WHERE clause without Sql_Texto.
            sql = "update venda_b set valor_custo =  '" & Strings.Replace(vVvalor_Custo, ",", ".") & "', id_deposito = '" & Sql_Texto(vVDeposito) & "', numero_pedido_fornecedor = '" & Sql_Texto(vVpedidofornecedor) & "' where id_interno = '" & vVvidint & "'"
            ' A row whose cells could not be read (a cost that is no number) is not updated, so it
            ' does not get the previous row's values; the user is told after the loop.
            If Err.Number = 0 Then Conexao.Execute(sql)
            If Err.Number <> 0 Then vFalha_Produto = True

        Next
        ' One message covers every row that failed, however many there were.
        If vFalha_Produto Then
            MsgBox("Nem todos os produtos da venda foram gravados. Verifique os valores.", vbInformation + vbOKOnly, "Informação.")
        End If
        ' The whole form is cleared after saving and focus returns to the customer combo for the
        ' next search.
        Call Limpar_Form()
        cmb_razao_social.Focus()

    End Sub

    ''' <summary>
    ''' Does the same row update as Salvando_Dados_Produtos. Then, for each row with a positive cost
    ''' and no ledger entry yet, it inserts a debit into conta_corrente_fabrica. Example: previous
    ''' supplier balance 3000, cost 1000, family royalty 5 gives saldo 2000 and royates 50.
    ''' </summary>
    Private Sub Salvando_Custo_CCorrente()
        Dim vValorRoyates As Double
        Dim vTaxaRoyates As Double
        If txt_observacao_geral.Text <> "" Then
            sql = "update venda_a set observacao_geral = '" & Sql_Texto(txt_observacao_geral.Text) & "' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
            Conexao.Execute(sql)
        End If
        Dim Contador As Integer
        Dim vFalha_Produto As Boolean = False
        For Contador = 0 To dbg_venda_b.RowCount - 1 Step 1
            On Error Resume Next
            Dim vVvidint As Integer = dbg_venda_b.Rows(Contador).Cells(0).Value
            Dim vVvalor_Custo As Double = dbg_venda_b.Rows(Contador).Cells(4).Value
            Dim vVDeposito As String = dbg_venda_b.Rows(Contador).Cells(12).Value
            Dim vVfornecedor As String = dbg_venda_b.Rows(Contador).Cells(1).Value
            Dim vVpedidofornecedor As String = dbg_venda_b.Rows(Contador).Cells(3).Value

            sql = "update venda_b set valor_custo =  '" & Strings.Replace(vVvalor_Custo, ",", ".") & "', id_deposito = '" & Sql_Texto(vVDeposito) & "', numero_pedido_fornecedor = '" & Sql_Texto(vVpedidofornecedor) & "' where id_interno = '" & vVvidint & "'"
            ' As in Salvando_Dados_Produtos, a row that could not be read or updated is left as
            ' stored and posts nothing; the user is told after the loop.
            If Err.Number = 0 Then Conexao.Execute(sql)
            ' In a single-line If, both statements after Then belong to it. A failed row therefore
            ' sets the flag and skips the ledger posting.
            If Err.Number <> 0 Then vFalha_Produto = True : Continue For

            ' Each qualifying row resets the balance and the royalty, so no values carry over from
            ' the previous product.
            If dbg_venda_b.Rows(Contador).Cells(4).Value > 0 Then
                vsomatotalsaldo = 0
                vValorRoyates = 0
                vTaxaRoyates = 0
                TBPesqX = New Recordset
                TBPesqX.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The literals 2 and 3 are adOpenDynamic and adLockOptimistic. A product that
                ' already has a ledger row is skipped, so saving again does not post a second
                ' debit.
                TBPesqX.Open("Select * from conta_corrente_fabrica where id_interno_produto = '" & Sql_Texto(dbg_venda_b.Rows(Contador).Cells("idint").Value) & "'", Conexao, 2, 3)

                If TBPesqX.RecordCount = 0 Then
                    TBX = New Recordset
                    TBX.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' Rows are ordered by id_interno so MoveLast lands on the newest entry for
                    ' this supplier. If the supplier has no rows the balance stays 0, and a first
                    ' debit of 1000 gives saldo -1000.
                    TBX.Open("Select * from conta_corrente_fabrica where id_fornecedor = '" & Sql_Texto(dbg_venda_b.Rows(Contador).Cells(15).Value) & "' order by id_interno", Conexao, 2, 3)
                    If TBX.RecordCount > 0 Then
                        TBX.MoveLast()
                        vsomatotalsaldo = TBX.Fields("saldo").Value
                    End If

                    TBX = New Recordset
                    TBX.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' The same column 15 value used as supplier id is matched against
                    ' descricao_familia to find the royalty rate. If no family matches, the
                    ' royalty stays 0.
                    TBX.Open("select * from familia where descricao_familia = '" & Sql_Texto(dbg_venda_b.Rows(Contador).Cells(15).Value) & "'", Conexao, 2, 3)
                    If TBX.RecordCount > 0 Then
                        TBX.MoveFirst()
                        vTaxaRoyates = TBX.Fields("royates").Value
                        ' The rate is a percentage: a cost of 1000 at rate 5 gives 1000 * 0.05 =
                        ' 50.
                        vValorRoyates = dbg_venda_b.Rows(Contador).Cells(4).Value * (vTaxaRoyates / 100)
                    End If

                    If CDbl(dbg_venda_b.Rows(Contador).Cells(4).Value) > 0 Then

                        vsomatotalsaldo -= dbg_venda_b.Rows(Contador).Cells(4).Value
                        TBX = New Recordset
                        TBX.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' A second check for an existing ledger row, this time keyed by column 0,
                        ' is made before inserting.
                        TBX.Open("select * from conta_corrente_fabrica where id_interno_produto = '" & Sql_Texto(dbg_venda_b.Rows(Contador).Cells(0).Value) & "'", Conexao, 2, 3)
                        If TBX.RecordCount = 0 Then

                            TBPesq1X = New Recordset
                            TBPesq1X.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                            TBPesq1X.Open("Select * from venda_a where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            If TBPesq1X.RecordCount > 0 Then
                                TBPesq1X.MoveFirst()
                            End If

                            ' The debit is the row cost with its decimal comma turned into a
                            ' point. Discount and credit are "0", the date is written as
                            ' yyyy/MM/dd, and royates_pago starts as Nao. Customer and store come
                            ' from the venda_a row just opened.
                            sql = "insert into conta_corrente_fabrica(id_loja,id_venda,cliente,ambiente,id_fabrica,debito,desconto,data_emissao,credito,forma_pagto,saldo,assistencia,id_fornecedor,id_interno_produto,royates,royates_pago) values ('" & Sql_Texto(TBPesq1X.Fields("id_empresa").Value) & "', '" & Sql_Texto(txt_codigo_venda.Text) & "','" & Sql_Texto(TBPesq1X.Fields("razao_social").Value) & "','" & Sql_Texto(dbg_venda_b.Rows(Contador).Cells(2).Value) & "', '" & Sql_Texto(dbg_venda_b.Rows(Contador).Cells(3).Value) & "','" & Sql_Texto(Strings.Replace(dbg_venda_b.Rows(Contador).Cells(4).Value, ",", ".")) & "','" & "0" & "','" & Format(Now, "yyyy/MM/dd") & "', '" & "0" & "','" & Sql_Texto(txt_descricao_fp.Text) & "','" & Strings.Replace(vsomatotalsaldo, ",", ".") & "','" & "" & "','" & Sql_Texto(dbg_venda_b.Rows(Contador).Cells(15).Value) & "', '" & Sql_Texto(dbg_venda_b.Rows(Contador).Cells(0).Value) & "','" & Strings.Replace(vValorRoyates, ",", ".") & "','" & "Nao" & "')"
                            Conexao.Execute(sql)
                            ' The product is flagged paid only when it has a non-zero internal id.
                            ' The sale as a whole is flagged paid once any of its products is
                            ' posted.
                            If dbg_venda_b.Rows(Contador).Cells(0).Value <> 0 Then
                                sql = "update venda_b set produto_pago = 'Sim' where id_interno = '" & CInt(dbg_venda_b.Rows(Contador).Cells(0).Value) & "'"
                                Conexao.Execute(sql)
                            End If
                            sql = "update venda_a set pedido_pago = 'Sim' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                            Conexao.Execute(sql)
                        End If
                    End If
                End If
            End If
        Next
        If vFalha_Produto Then
            MsgBox("Nem todos os produtos da venda foram gravados. Verifique os valores.", vbInformation + vbOKOnly, "Informação.")
        End If
        Call Limpar_Form()
        cmb_razao_social.Focus()
    End Sub

    ''' <summary>
    ''' Switches contrato_ok between Nao and Sim, then reloads the contract summary.
    ''' </summary>
    Private Sub bt_contrato_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_contrato_ok.Click
        If txt_codigo_venda.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.Fields("contrato_ok").Value = "Nao" Then
                sql = "update venda_a set contrato_ok = 'Sim' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                Conexao.Execute(sql)
            Else
                If TB.Fields("contrato_ok").Value = "Sim" Then
                    sql = "update venda_a set contrato_ok = 'Nao' where id_venda = '" & Sql_Texto(txt_codigo_venda.Text) & "'"
                    Conexao.Execute(sql)
                End If
            End If
            Call Carregar_Resumo_Contrato()
        End If
    End Sub

    ''' <summary>
    ''' Nothing and DBNull both become empty text. Backslashes are doubled for databases that read
    ''' them as escapes, and single quotes are doubled, so O'Neil\ becomes O''Neil\\.
    ''' </summary>
    Private Function Sql_Texto(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function

End Class
