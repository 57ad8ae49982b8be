' Records the completion of an assembly job. The user types an assembly id and the form loads the
' job, its sale item, and the chosen team member's commission rate; F4 or the save button then
' writes the result. txt_id_montagem_LostFocus fills the fields, while txt_id_interno_LostFocus
' and cmb_equipe_1_LostFocus refresh the amounts and the commission. Baixar_Montagem updates
' montagem, then the venda_b item, and marks the sale in venda_a finished once none of its planned
' items is still open. All lookups reuse the shared recordset variable TB, and every write goes
' through Criar_Comando with positional parameters.
Imports ADODB
Public Class frm_baixa_montagem

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_baixa_montagem_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            ' F4 goes through bt_baixar_Click, so the date, team, sale and item checks apply.
            bt_baixar_Click(bt_baixar, EventArgs.Empty)

        ElseIf e.KeyCode = Keys.F5 Then
            ' F5 clears the form without saving, and Escape closes it just like bt_sair.
            Rotina_limpar()

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Builds a text command on the shared connection Conexao and appends one adVarChar input
    ''' parameter per value, in order, so the values must match the ? marks from left to right. The
    ''' size is the value's length with a floor of 1, so an empty string still gets a valid size: ""
    ''' gets 1 and "150.75" gets 6. Every value is passed as a string, so callers format numbers and
    ''' dates before passing them.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandType = CommandTypeEnum.adCmdText
        comando.CommandText = texto
        For Each valor As String In valores
            comando.Parameters.Append(comando.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return comando
    End Function

    Private Sub Baixar_Montagem()
        ' If an assembly id was typed but the lookup never ran, for example because focus never
        ' left the box, the lookup runs here first so the item and sale ids get loaded.
        If txt_id_montagem.Text <> "" And txt_id_interno.Text = "" Then
            txt_id_montagem_LostFocus(txt_id_montagem, System.EventArgs.Empty)
        End If
        ' Without both ids nothing is written, but the fields below are still cleared.
        If txt_id_montagem.Text <> "" And txt_id_interno.Text <> "" Then


            ' Blank amounts default to "0,00", so the comma-to-dot replacement below sends "0.00"
            ' instead of an empty value.
            If txt_valor_bruto.Text = "" Then
                txt_valor_bruto.Text = "0,00"
            End If

            If txt_valor_liquido.Text = "" Then
                txt_valor_liquido.Text = "0,00"
            End If

            If txt_perc_comissao.Text = "" Then
                txt_perc_comissao.Text = "0,00"
            End If

            If txt_valor_comissao.Text = "" Then
                txt_valor_comissao.Text = "0,00"
            End If


            ' Twelve values follow in the order of the ? marks, with id_montagem last.
            ' pago_comissao is reset to 'Nao' on every save.
            sql = "update montagem set erro_montador = ?, erro_transporte = ?" &
            ", erro_projeto = ?, erro_fabrica = ?, valor_bruto = ?" &
            ", valor_liquido = ?, comissao = ?" &
            ", id_equipe = ?, pago_comissao = 'Nao', observacao_termino = ?" &
            ", data_termino_montagem = ?, perc_comissao = ?" &
            " WHERE id_montagem = ?"
            ' Amounts are typed with a decimal comma, and Replace turns "150,75" into "150.75".
            ' The end date is sent as year-month-day text.
            Criar_Comando(sql, txt_erro_montador.Text, txt_erro_transporte.Text, txt_erro_projeto.Text, txt_erro_fabrica.Text, Replace(txt_valor_bruto.Text, ",", "."),
                          Replace(txt_valor_liquido.Text, ",", "."), Replace(txt_valor_comissao.Text, ",", "."), cmb_equipe_1.Text, txt_observacao_termino.Text,
                          Format(dt_termino_montagem.Value, "yyyy-MM-dd"), Replace(txt_perc_comissao.Text, ",", "."), txt_id_montagem.Text).Execute()


            ' The item's vlr_montador receives the commission value, not the net value.
            sql = "update venda_b set vlr_montador = ?,servico_terminado = 'Sim'" &
                    ", data_montagem_terminada = ?, equipe_montagem = ?" &
                    " where id_interno = ?"
            ' CInt then CStr drops leading zeros, e.g. "0042" becomes "42".
            Criar_Comando(sql, Replace(txt_valor_comissao.Text, ",", "."), Format(dt_termino_montagem.Value, "yyyy-MM-dd"), cmb_equipe_1.Text, CStr(CInt(txt_id_interno.Text))).Execute()

            ' This count runs after the item update above, so the item just finished is already
            ' 'Sim' and is not counted as open.
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("select * from venda_b where servico_terminado = 'Nao' and id_venda = ?" &
                    " and produto_planejado = 'Sim'", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' When no planned item of the sale is left open, the sale header gets the same end
            ' date and is marked finished.
            If TB.RecordCount = 0 Then
                sql = "update venda_a set data_montagem_terminada = ?, servico_terminado = 'Sim' where id_venda = ?"
                Criar_Comando(sql, Format(dt_termino_montagem.Value, "yyyy-MM-dd"), txt_id_venda.Text).Execute()
            End If
            TB.Close()

        End If
        ' Runs whether or not anything was saved, so the form is always left ready for the next
        ' assembly id.
        txt_id_montagem.Text = ""
        txt_id_interno.Text = ""
        txt_id_montagem.Focus()
        Rotina_limpar()
    End Sub

    ''' <summary>
    ''' Resets amounts to "0,00" and the other fields to empty, but leaves txt_cliente,
    ''' txt_id_montagem and the grid as they are. cmb_equipe_1 is cleared twice.
    ''' </summary>
    Private Sub Rotina_limpar()
        txt_valor_bruto.Text = "0,00"
        txt_valor_liquido.Text = "0,00"
        txt_perc_comissao.Text = "0,00"
        txt_mostra_comissao.Text = "0,00"
        txt_valor_comissao.Text = "0,00"
        txt_erro_montador.Text = ""
        txt_erro_transporte.Text = ""
        txt_erro_projeto.Text = ""
        txt_erro_fabrica.Text = ""
        txt_id_venda.Text = ""
        txt_id_interno.Text = ""
        cmb_equipe_1.Text = ""
        txt_observacao_termino.Text = ""
        cmb_equipe.Text = ""
        cmb_equipe_1.Text = ""

        ' The picker shows the current time but counts as unset until the user ticks it, which
        ' bt_baixar_Click requires before saving.
        dt_termino_montagem.Value = Now
        dt_termino_montagem.Checked = False

        txt_id_montagem.Focus()
    End Sub

    ''' <summary>
    ''' Checks in order the end date, the team member, the sale id and the item id. The first one
    ''' missing shows a message, takes focus, and stops the save.
    ''' </summary>
    Private Sub bt_baixar_Click(sender As Object, e As EventArgs) Handles bt_baixar.Click
        If dt_termino_montagem.Checked = False Then
            MsgBox("Não é possível salvar, enquanto nao informar a data de término da montagem.", MsgBoxStyle.Information, "Informação.")
            dt_termino_montagem.Focus()
            Exit Sub
        End If

        If cmb_equipe_1.Text <> "" Then
            If txt_id_venda.Text <> "" Then
                If txt_id_interno.Text <> "" Then
                    Baixar_Montagem()
                    Rotina_limpar()
                    txt_id_montagem.Focus()
                Else
                    MsgBox("Informe qual o id interno do produto.", MsgBoxStyle.Information, "Informação.")
                    txt_id_interno.Focus()
                End If
            Else
                MsgBox("Informe o id da venda.", MsgBoxStyle.Information, "Informação.")
                txt_id_venda.Focus()
            End If
        Else
            MsgBox("Informe qual montador fez a montagem.", MsgBoxStyle.Information, "Informação.")
            cmb_equipe_1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Pads the id to nine digits, so "42" becomes "000000042", and loads the job's fields. In
    ''' "Compra" mode the gross value is replaced by the purchase invoice total. The method then
    ''' reads the member's rates, computes the commission and fills the grid.
    ''' </summary>
    Private Sub txt_id_montagem_LostFocus(sender As Object, e As EventArgs) Handles txt_id_montagem.LostFocus
        If txt_id_montagem.Text <> "" Then
            txt_id_montagem.Text = txt_id_montagem.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from montagem where id_montagem = ?", txt_id_montagem.Text), , ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' From here on, On Error Resume Next stays active for the rest of the procedure. A
                ' Null field, or any later failure, is skipped silently, and the text box is left
                ' blank.
                txt_cliente.Text = ""
                txt_id_interno.Text = ""
                txt_id_venda.Text = ""
                txt_erro_montador.Text = ""
                txt_erro_transporte.Text = ""
                txt_erro_projeto.Text = ""
                txt_erro_fabrica.Text = ""
                txt_observacao_termino.Text = ""
                txt_valor_bruto.Text = ""
                txt_valor_liquido.Text = ""
                On Error Resume Next
                txt_cliente.Text = TB.Fields("nome_cliente").Value
                txt_id_interno.Text = TB.Fields("item").Value
                txt_id_venda.Text = TB.Fields("id_venda").Value
                txt_erro_montador.Text = TB.Fields("erro_montador").Value
                txt_erro_transporte.Text = TB.Fields("erro_transporte").Value
                txt_erro_projeto.Text = TB.Fields("erro_projeto").Value
                txt_erro_fabrica.Text = TB.Fields("erro_fabrica").Value
                txt_observacao_termino.Text = TB.Fields("observacao_termino").Value
                txt_valor_bruto.Text = Format(TB.Fields("valor_bruto").Value, "##0.00")
                txt_valor_liquido.Text = Format(TB.Fields("valor_liquido").Value, "##0.00")
            End If
            TB.Close()

            If txt_id_venda.Text <> "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                End If
                TB.Close()
            End If


            ' In "Compra" mode the gross value comes from the purchase invoice linked to the item.
            ' Val then CInt turns "0042" into 42, and a blank item id into 0.
            If vSistema_Comissao_Montador = "Compra" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                TB.Open("Select * from nf_compra_a where id_interno_venda = '" & CInt(Val(txt_id_interno.Text)) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    txt_valor_bruto.Text = Format(TB.Fields("valor_total_produtos").Value, "##0.00")
                End If
                TB.Close()
            End If


            vSoma_Total = 0.0
            vSoma1 = 0.0
            vSoma2 = 0.0
            vSoma3 = 0.0
            vSoma4 = 0.0
            vSoma5 = 0.0
            TBPesq1 = New ADODB.Recordset
            TBPesq1.CursorLocation = CursorLocationEnum.adUseClient
            ' After a save, cmb_equipe_1 has been cleared, so no user matches and the percentage
            ' fields keep their previous text.
            TBPesq1.Open(Criar_Comando("Select * from usuario where id_usuario = ?", cmb_equipe_1.Text), , ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TBPesq1.RecordCount > 0 Then
                TBPesq1.MoveFirst()
                ' The higher of the two rates goes into txt_perc_comissao, while
                ' txt_mostra_comissao always shows the base rate. With comissao 5 and
                ' comissao_adicional 7, the fields show 7,00 and 5,00.
                If TBPesq1.Fields("comissao_adicional").Value > TBPesq1.Fields("comissao").Value Then
                    txt_perc_comissao.Text = Format(TBPesq1.Fields("comissao_adicional").Value, "#0.00")
                    txt_mostra_comissao.Text = Format(TBPesq1.Fields("comissao").Value, "#0.00")
                Else
                    txt_perc_comissao.Text = Format(TBPesq1.Fields("comissao").Value, "#0.00")
                    txt_mostra_comissao.Text = Format(TBPesq1.Fields("comissao").Value, "#0.00")
                End If
            End If
            TBPesq1.Close()

            On Error Resume Next
            ' Commission is net × percent / 100, so a net of 1000,00 at 7,00 gives 70,00. With
            ' Resume Next active, non-numeric text leaves the field unchanged.
            txt_valor_comissao.Text = Format(CDbl(txt_valor_liquido.Text) * (CDbl(txt_perc_comissao.Text) / 100.0), "##0.00")

            Carregar_Grid()
        End If



        ' The end date is always unchecked after a lookup, so the user has to confirm it before
        ' saving.
        dt_termino_montagem.Checked = False
    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced by Tab, so focus moves on and the LostFocus lookups run as
    ''' the user advances.
    ''' </summary>
    Private Sub frm_baixa_montagem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}") ' Substituem o keydown
        End If
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_limpar()
    End Sub

    Private Sub txt_id_montagem_TextChanged(sender As Object, e As EventArgs) Handles txt_id_montagem.TextChanged

    End Sub

    Private Sub frm_baixa_montagem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Equipe()
    End Sub

    ''' <summary>
    ''' Adds a blank first entry to both team combos, then the id_usuario of each user whose
    ''' cargo_ocupacao is Montador or Marceneiro. Items are not cleared first, so each call appends
    ''' to the list.
    ''' </summary>
    Private Sub Carregar_Equipe()
        Me.cmb_equipe.Items.Add("")
        Me.cmb_equipe_1.Items.Add("")
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where cargo_ocupacao = '" & "Montador" & "' or cargo_ocupacao = '" & "Marceneiro" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF <> True
                cmb_equipe.Items.Add(TB.Fields("id_usuario").Value)
                cmb_equipe_1.Items.Add(TB.Fields("id_usuario").Value)
                TB.MoveNext()
            Loop
        End If

    End Sub

    Private Sub txt_id_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda.TextChanged

    End Sub

    ''' <summary>
    ''' Reloads gross from valor_total and net from valor_deflacionado. CInt makes "0042" match as
    ''' 42.
    ''' </summary>
    Private Sub txt_id_interno_LostFocus(sender As Object, e As EventArgs) Handles txt_id_interno.LostFocus
        If txt_id_interno.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_b where id_interno = '" & CInt(txt_id_interno.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_valor_bruto.Text = Format(TB.Fields("valor_total").Value, "##0.00")
                txt_valor_liquido.Text = Format(TB.Fields("valor_deflacionado").Value, "##0.00")
            End If
            TB.Close()

        End If
    End Sub

    Private Sub txt_id_interno_TextChanged(sender As Object, e As EventArgs) Handles txt_id_interno.TextChanged

    End Sub

    ''' <summary>
    ''' Refreshes the amounts from the item, then reads the member's base rate and recomputes the
    ''' commission from the net value.
    ''' </summary>
    Private Sub cmb_equipe_1_LostFocus(sender As Object, e As EventArgs) Handles cmb_equipe_1.LostFocus
        If txt_id_interno.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_b where id_interno = '" & CInt(txt_id_interno.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                If vSistema_Comissao_Montador <> "Compra" Then
                    txt_valor_bruto.Text = Format(TB.Fields("valor_total").Value, "##0.00")
                End If
                txt_valor_liquido.Text = Format(TB.Fields("valor_deflacionado").Value, "##0.00")
            End If
            TB.Close()

        End If




        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from usuario where id_usuario = ?", cmb_equipe_1.Text), , ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' Only the base comissao is used here, and liquido is reloaded from venda_b. Bruto is
            ' reloaded too, except in "Compra" mode, where the invoice total is kept.
            txt_perc_comissao.Text = Format(TB.Fields("comissao").Value, "##0.00")
            txt_valor_comissao.Text = Format(CDbl(txt_valor_liquido.Text) * (CDbl(txt_perc_comissao.Text) / 100.0), "##0.00")
        End If
        TB.Close()
    End Sub


    ''' <summary>
    ''' Lists every item of the sale with its id, description and finished flag.
    ''' </summary>
    Private Sub Carregar_Grid()
        dbg_montagem.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from venda_b where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF <> True
                Dim ROW As New DataGridViewRow
                ROW.CreateCells(dbg_montagem)
                ROW.Cells(0).Value = TB.Fields("id_interno").Value
                ROW.Cells(1).Value = TB.Fields("descricao_produto").Value
                ROW.Cells(2).Value = TB.Fields("servico_terminado").Value
                dbg_montagem.Rows.Add(ROW)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        ' Rows whose flag is exactly "Nao" are painted red, and Resume Next skips a row whose
        ' comparison fails.
        For i = 0 To dbg_montagem.RowCount - 1
            On Error Resume Next
            If dbg_montagem.Rows.Item(i).Cells.Item(2).Value = "Nao" Then
                dbg_montagem.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub cmb_equipe_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_equipe_1.SelectedIndexChanged

    End Sub
End Class
