' Builds a list of payable instalments from ct_pag in dbg_titulos and keeps their sum beside the
' cheque total copied from frm_cad_movimento_cc. Rows come from a scanned code, from typed title,
' instalment and supplier keys, or from a due-date search. Each path opens the recordset, skips
' keys already listed via Titulo_No_Grid, lets a row builder read the current record, then closes
' the recordset. Settling runs in a fixed order: first every listed row is marked paid in ct_pag,
' then each positive row is posted as a debit to the chosen current account, then the form closes.
Imports ADODB

Public Class frm_cad_acumulo_cp

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empty text does nothing. Otherwise the first ct_pag match on boleto_numero is added unless
    ''' its key is already listed, and the field is cleared whether or not a row was added, so the
    ''' next reading starts empty.
    ''' </summary>
    Private Sub txt_leitura_LostFocus(sender As Object, e As EventArgs) Handles txt_leitura.LostFocus
        If txt_leitura.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ct_pag where boleto_numero = '" & Texto_Sql(txt_leitura.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 AndAlso Not Titulo_No_Grid() Then
                TB.MoveFirst()
                Atualizar_Grid_Titulos()
                txt_leitura.Text = ""
            Else
                txt_leitura.Text = ""
            End If
            TB.Close()
        End If
    End Sub


    ''' <summary>
    ''' Fills cells 0 to 8 and 10 to 13 from the current record, leaving cell 9 empty. It also
    ''' resets the key inputs and refocuses the reading field, so it suits the single-record lookups
    ''' rather than the date loop.
    ''' </summary>
    Private Sub Atualizar_Grid_Titulos()

        Dim dbg_itens2 As New DataGridViewRow
        dbg_itens2.CreateCells(Me.dbg_titulos)

        dbg_itens2.Cells(0).Value = TB.Fields("id_titulo").Value
        dbg_itens2.Cells(1).Value = TB.Fields("id_parcela").Value
        dbg_itens2.Cells(2).Value = TB.Fields("id_fornecedor").Value
        dbg_itens2.Cells(3).Value = TB.Fields("razao_social").Value
        ' The value is stored as culture-formatted text. With "." grouping and "," decimals,
        ' 1234.5 shows as "1.234,50", which CDbl and Valor_Sql later parse back.
        dbg_itens2.Cells(4).Value = Format(TB.Fields("valor_total").Value, "##,0.00")
        dbg_itens2.Cells(5).Value = TB.Fields("id_historico_conta").Value
        dbg_itens2.Cells(6).Value = TB.Fields("descricao_historico").Value
        dbg_itens2.Cells(7).Value = TB.Fields("id_conta_contabil").Value
        dbg_itens2.Cells(8).Value = TB.Fields("descricao_conta_contabil").Value
        dbg_itens2.Cells(10).Value = TB.Fields("status").Value
        dbg_itens2.Cells(11).Value = TB.Fields("id_ccusto").Value

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The cost-centre description comes from a second recordset; when no centro_custo row
        ' matches, cell 12 stays empty.
        TBPesq.Open("Select * from centro_custo where id_ccusto = " & "'" & Texto_Sql(TB.Fields("id_ccusto").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            dbg_itens2.Cells(12).Value = TBPesq.Fields("descricao_ccusto").Value
        End If

        dbg_itens2.Cells(13).Value = TB.Fields("id_empresa").Value

        TBPesq.Close()

        Me.dbg_titulos.Rows.Add(dbg_itens2)

        TB.MoveNext()

        Somar_Valor_Titulo()

        txt_id_fornecedor.Text = ""
        txt_id_parcela.Text = ""
        txt_id_titulo.Text = ""
        txt_leitura.Text = ""
        txt_leitura.Focus()

    End Sub

    ''' <summary>
    ''' Recomputed from every row each time, so the total always matches the grid as it stands. For
    ''' example, cheques of 500,00 against rows of 200,00 and 250,00 give a sum of 450,00 and a
    ''' difference of 50,00. CDbl raises an exception if txt_total_cheques is empty or not numeric.
    ''' </summary>
    Private Sub Somar_Valor_Titulo()
        vSoma_Total = 0
        Dim I As Integer
        For I = 0 To dbg_titulos.RowCount - 1
            vSoma_Total = vSoma_Total + CDbl(dbg_titulos.Rows(I).Cells("vlr_titulo").Value)
        Next I
        txt_soma_titulos.Text = Format(vSoma_Total, "#0.00")
        txt_diferenca.Text = Format(CDbl(txt_total_cheques.Text) - CDbl(txt_soma_titulos.Text), "#0.00")
    End Sub

    ''' <summary>
    ''' F4 runs the same sequence as bt_baixar. Escape closes without writing anything.
    ''' </summary>
    Private Sub frm_cad_acumulo_cp_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            Somar_Valor_Titulo()
        ElseIf e.KeyCode = Keys.F4 Then
            Baixar_Titulos_Contas_Pagar()
            Lancar_Conta_Corrente()
            Me.Close()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_acumulo_cp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is treated as Tab, and marking it handled stops the focused control from also
        ' receiving it.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_acumulo_cp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.dbg_titulos.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        Me.dbg_titulos.Columns(0).Width = 73
        Me.dbg_titulos.Columns(1).Width = 42
        Me.dbg_titulos.Columns(2).Width = 50
        Me.dbg_titulos.Columns(3).Width = 230
        Me.dbg_titulos.Columns(4).Width = 70
        Me.dbg_titulos.Columns(5).Width = 60
        Me.dbg_titulos.Columns(6).Width = 95
        Me.dbg_titulos.Columns(7).Width = 60
        Me.dbg_titulos.Columns(8).Width = 95
        Me.dbg_titulos.Columns(9).Width = 75
        Me.dbg_titulos.Columns(13).Width = 80

        ' Reads the default instance of frm_cad_movimento_cc, so that form must already hold the
        ' movement value when this one loads.
        txt_total_cheques.Text = frm_cad_movimento_cc.txt_valor_movimento.Text

    End Sub

    Private Sub txt_id_titulo_LostFocus(sender As Object, e As EventArgs) Handles txt_id_titulo.LostFocus
        If txt_id_titulo.Text <> "" Then
            ' Padding makes typed keys match the stored format: "45" becomes "000000045".
            txt_id_titulo.Text = (txt_id_titulo.Text).PadLeft(9, "0"c)
        End If
    End Sub
    Private Sub txt_id_parcela_LostFocus(sender As Object, e As EventArgs) Handles txt_id_parcela.LostFocus
        If txt_id_parcela.Text <> "" Then
            txt_id_parcela.Text = (txt_id_parcela.Text).PadLeft(3, "0"c)
        End If
    End Sub
    ''' <summary>
    ''' Only leaving the supplier field triggers the lookup, and only once all three keys are
    ''' filled. The title and instalment should therefore be entered first.
    ''' </summary>
    Private Sub txt_id_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles txt_id_fornecedor.LostFocus
        If txt_id_fornecedor.Text <> "" Then
            txt_id_fornecedor.Text = (txt_id_fornecedor.Text).PadLeft(6, "0"c)
            If txt_id_titulo.Text <> "" And txt_id_parcela.Text <> "" And txt_id_fornecedor.Text <> "" Then

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from ct_pag where id_titulo = " & "'" & Texto_Sql(txt_id_titulo.Text) & "'" & " and id_parcela = " & "'" & Texto_Sql(txt_id_parcela.Text) & "'" & " and id_fornecedor = " & "'" & Texto_Sql(txt_id_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' A key already in the grid is not added again, so it is counted only once in the
                ' sum.
                If TB.RecordCount > 0 AndAlso Not Titulo_No_Grid() Then
                    TB.MoveFirst()
                    Atualizar_Grid_Titulos()
                End If
                TB.Close()
            End If
        End If
    End Sub

    Private Sub bt_calcular_Click(sender As Object, e As EventArgs) Handles bt_calcular.Click
        Somar_Valor_Titulo()
    End Sub

    ''' <summary>
    ''' Instalments are marked paid before the current-account debits are posted. The form closes
    ''' even if there are no rows.
    ''' </summary>
    Private Sub bt_baixar_Click(sender As Object, e As EventArgs) Handles bt_baixar.Click
        Baixar_Titulos_Contas_Pagar()
        Lancar_Conta_Corrente()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing is posted when no current account is selected.
    ''' </summary>
    Private Sub Lancar_Conta_Corrente()
        If frm_cad_movimento_cc.cmb_conta_corrente.Text <> "" Then
            For I As Integer = 0 To dbg_titulos.RowCount - 1
                On Error GoTo 0
                ' A row whose value is not above zero takes the empty branch and posts nothing.
                If dbg_titulos.Rows(I).Cells("vlr_titulo").Value > 0 = 0 Then
                Else
                    vSoma1 = CDbl(frm_cad_movimento_cc.txt_saldo.Text) - dbg_titulos.Rows(I).Cells("vlr_titulo").Value
                    vSoma2 = CDbl(frm_cad_movimento_cc.txt_saldo.Text)
                    ' The debit/credit flag is fixed at "D", cheque_compensado at "Nao" and
                    ' somar_balancete at "Sim". Replace turns a decimal comma into a dot for the
                    ' SQL literal.
                    sql = "insert into movimento_conta_corrente(data_lancamento,id_conta_corrente,saldo_anterior,data_ultimo_saldo,valor_debito,vencimento_cheque,id_historico_conta, " & _
                          "descricao_historico_conta,d_c,id_conta_contabil,descricao_conta_contabil,complemento,saldo_atual,numero_cheque,id_parcela,id_fornecedor,cheque_compensado, " & _
                          "nome_titular,somar_balancete,id_ccusto,descricao_ccusto,id_empresa) " & _
                          "values ('" & Format(frm_cad_movimento_cc.dt_data_lancamento.Value, "yyyy/MM/dd") & "','" & Texto_Sql(frm_cad_movimento_cc.cmb_conta_corrente.Text) & "','" & Replace(vSoma2, ",", ".") & "','" & _
                          Format(frm_cad_movimento_cc.dt_data_lancamento.Value, "yyyy/MM/dd") & "', '" & Valor_Sql(dbg_titulos.Rows(I).Cells("vlr_titulo").Value) & "','" & Format(frm_cad_movimento_cc.dt_data_vencimento.Value, "yyyy/MM/dd") & "', '" & _
                          Texto_Sql(dbg_titulos.Rows(I).Cells("id_h_c").Value) & "', '" & Texto_Sql(dbg_titulos.Rows(I).Cells("descricao_historico_conta").Value) & "','" & "D" & "','" & Texto_Sql(dbg_titulos.Rows(I).Cells("id_c_c").Value) & "', " & "'" & Texto_Sql(dbg_titulos.Rows(I).Cells("descricao_conta_contabil").Value) & "','" & Texto_Sql(frm_cad_movimento_cc.txt_complemento.Text) & "','" & Replace(vSoma1, ",", ".") & "','" & _
                          Texto_Sql(dbg_titulos.Rows(I).Cells("titulo").Value) & "','" & Texto_Sql(dbg_titulos.Rows(I).Cells("parcela").Value) & "','" & Texto_Sql(dbg_titulos.Rows(I).Cells("id_fornecedor").Value) & "', " & "'" & "Nao" & "','" & Texto_Sql(frm_cad_movimento_cc.lbl_titular.Text) & "','" & "Sim" & "','" & _
                          Texto_Sql(dbg_titulos.Rows(I).Cells("id_ccusto").Value) & "','" & Texto_Sql(dbg_titulos.Rows(I).Cells("descricao_ccusto").Value) & "','" & Texto_Sql(dbg_titulos.Rows(I).Cells("id_empresa").Value) & "')"
                    Conexao.Execute(sql)
                    frm_cad_movimento_cc.txt_saldo.Text = vSoma1
                    ' The stored account balance is rewritten after every row, so it always holds
                    ' the latest running value.
                    sql = "update conta_corrente set saldo = '" & Replace(vSoma1, ",", ".") & "' where id_conta = '" & Texto_Sql(frm_cad_movimento_cc.cmb_conta_corrente.Text) & "'"
                    Conexao.Execute(sql)
                End If
            Next I
        End If
    End Sub

    ''' <summary>
    ''' Every listed row is written back by its three-part key. Each row's value becomes both
    ''' valor_principal and valor_total, its status becomes Pago, and its Data_Vencimento is
    ''' replaced by the date captured once at the start.
    ''' </summary>
    Private Sub Baixar_Titulos_Contas_Pagar()
        vPesquisa2 = Now
        For I As Integer = 0 To dbg_titulos.RowCount - 1
            sql = "update ct_pag set valor_principal = '" & Valor_Sql(dbg_titulos.Rows(I).Cells("vlr_titulo").Value) & "', valor_total = '" & Valor_Sql(dbg_titulos.Rows(I).Cells("vlr_titulo").Value) & "', status = 'Pago', Data_Vencimento = '" & Format(CDate(vPesquisa2), "yyyy-MM-dd") & "' where id_titulo = '" & Texto_Sql(dbg_titulos.Rows(I).Cells("titulo").Value) & "' and id_parcela = '" & Texto_Sql(dbg_titulos.Rows(I).Cells("parcela").Value) & "' and id_fornecedor = '" & Texto_Sql(dbg_titulos.Rows(I).Cells("id_fornecedor").Value) & "'"
            Conexao.Execute(sql)
        Next I
        vPesquisa0 = 0
    End Sub

    ''' <summary>
    ''' Only runs when the date option is checked. It reads every open instalment and filters by
    ''' date and duplicates on the client.
    ''' </summary>
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        If OPT_DATA.Checked = True Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ct_pag where status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    ' Both dates are inclusive: the start is compared from midnight and the end
                    ' against the full picker value including time of day.
                    If TB.Fields("data_vencimento").Value >= dt_data_inicial.Value.Date And _
                        TB.Fields("data_vencimento").Value <= dt_data_final.Value And _
                        Not Titulo_No_Grid() Then
                        Atualizar_Grid_Baixar_Conta()
                    End If
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Unlike Atualizar_Grid_Titulos, this builder neither advances the recordset nor clears the
    ''' inputs, because the calling loop advances it. The sum is refreshed after each added row.
    ''' </summary>
    Private Sub Atualizar_Grid_Baixar_Conta()
        Dim dbg_itens2 As New DataGridViewRow
        dbg_itens2.CreateCells(Me.dbg_titulos)

        dbg_itens2.Cells(0).Value = TB.Fields("id_titulo").Value
        dbg_itens2.Cells(1).Value = TB.Fields("id_parcela").Value
        dbg_itens2.Cells(2).Value = TB.Fields("id_fornecedor").Value
        dbg_itens2.Cells(3).Value = TB.Fields("razao_social").Value
        dbg_itens2.Cells(4).Value = Format(TB.Fields("valor_total").Value, "##,0.00")
        dbg_itens2.Cells(5).Value = TB.Fields("id_historico_conta").Value
        dbg_itens2.Cells(6).Value = TB.Fields("descricao_historico").Value
        dbg_itens2.Cells(7).Value = TB.Fields("id_conta_contabil").Value
        dbg_itens2.Cells(8).Value = TB.Fields("descricao_conta_contabil").Value
        dbg_itens2.Cells(10).Value = TB.Fields("status").Value
        dbg_itens2.Cells(11).Value = TB.Fields("id_ccusto").Value

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from centro_custo where id_ccusto = " & "'" & Texto_Sql(TB.Fields("id_ccusto").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            dbg_itens2.Cells(12).Value = TBPesq.Fields("descricao_ccusto").Value
        End If

        dbg_itens2.Cells(13).Value = TB.Fields("id_empresa").Value

        TBPesq.Close()

        Me.dbg_titulos.Rows.Add(dbg_itens2)

        Somar_Valor_Titulo()
    End Sub

    ''' <summary>
    ''' A row counts as present when title, instalment and supplier all match the current record as
    ''' text. Convert.ToString turns Nothing and DBNull into "", so empty cells compare equal to
    ''' null fields.
    ''' </summary>
    Private Function Titulo_No_Grid() As Boolean
        For I As Integer = 0 To dbg_titulos.RowCount - 1
            If Convert.ToString(dbg_titulos.Rows(I).Cells(0).Value) = Convert.ToString(TB.Fields("id_titulo").Value) And _
                Convert.ToString(dbg_titulos.Rows(I).Cells(1).Value) = Convert.ToString(TB.Fields("id_parcela").Value) And _
                Convert.ToString(dbg_titulos.Rows(I).Cells(2).Value) = Convert.ToString(TB.Fields("id_fornecedor").Value) Then
                Return True
            End If
        Next I
        Return False
    End Function

    Private Function Texto_Sql(ByVal valor As Object) As String
        ' Backslashes are doubled before quotes, so "a'b" becomes "a''b" and "c:\x" becomes
        ' "c:\\x". Nothing yields "".
        Return Replace(Replace(Convert.ToString(valor), "\", "\\"), "'", "''")
    End Function

    Private Function Valor_Sql(ByVal valor As Object) As String
        ' "1.234,50" loses the group dot to give "1234,50", and the comma then becomes a dot,
        ' giving "1234.50".
        Return Texto_Sql(Replace(Replace(Convert.ToString(valor), ".", ""), ",", "."))
    End Function

End Class
