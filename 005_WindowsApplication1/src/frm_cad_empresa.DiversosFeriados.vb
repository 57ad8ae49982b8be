' Loads the holiday list from the feriado table into the dbg_feriados grid, saves it back, and
' keeps several numeric text boxes in a fixed two-decimal form. Each KeyPress handler passes the
' typed character through SoNumeros and discards it when the result is zero. Each LostFocus
' handler rewrites the box text as a number with two decimals. Saving holidays empties the table,
' inserts one row per grid line that has a date, then reloads the grid from the table. Deleting
' all holidays also reloads the grid. Loading and saving both depend on the shared Conexao
' connection, and loading also uses the TB recordset variable.
Imports SyroVo.ManipulacaoXml
Imports SyroVo.Configuracao
Imports SyroVo.ManipulacaoArquivo
Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from the feriado table. The grid is cleared first so that repeated calls,
    ''' such as the reload after saving or deleting, never stack duplicate rows. A client-side
    ''' cursor is used so that RecordCount holds the real row count and the emptiness check below
    ''' can rely on it.
    ''' </summary>
    Private Sub Carregar_Feriados()
        dbg_feriados.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from feriado", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Skips MoveFirst and the loop when the table is empty, because ADO raises an error on
        ' MoveFirst over an empty recordset.
        If Not TB.RecordCount <= 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim Linha As New DataGridViewRow
                ' CreateCells gives the new row the grid's column layout, so Cells(0) and Cells(1)
                ' map to the date and reason columns.
                Linha.CreateCells(dbg_feriados)
                ' Once reached, this stays in force for the rest of the procedure. A field that
                ' fails to read or format is skipped and the loop goes on to the next record.
                On Error Resume Next
                ' The date is shown as dd/MM/yyyy, which is 10 characters. This matches the
                ' 10-character parameter size used when the value is written back in
                ' Rotina_Salvar_Feriados.
                Linha.Cells(0).Value = Format(TB.Fields("data_feriado").Value, "dd/MM/yyyy")
                Linha.Cells(1).Value = TB.Fields("motivo_feriado").Value
                dbg_feriados.Rows.Add(Linha)
                ' Without MoveNext the loop would never reach EOF.
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' SoNumeros returns 0 for a rejected key. Setting Handled then keeps the character out of the
    ''' box. The other KeyPress handlers below follow the same pattern.
    ''' </summary>
    Private Sub txt_imposto_acumulado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_imposto_acumulado.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalizes the value when focus leaves. For example, "abc" fails IsNumeric, becomes 0, and
    ''' is shown as 0 with two decimals under the current culture's separator. Empty text always
    ''' gets the literal "0,00". The other LostFocus handlers below work the same way.
    ''' </summary>
    Private Sub txt_imposto_acumulado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_imposto_acumulado.LostFocus
        If txt_imposto_acumulado.Text <> "" Then
            ' IsNumeric is checked before CDbl so that non-numeric text becomes 0 instead of
            ' raising a conversion error.
            Dim Recebe_Valor As Double = If(IsNumeric(txt_imposto_acumulado.Text), CDbl(txt_imposto_acumulado.Text), 0)
            txt_imposto_acumulado.Text = Recebe_Valor.ToString("#0.00")
        Else
            txt_imposto_acumulado.Text = "0,00"
        End If
    End Sub

    Private Sub txt_comissao_montador_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao_montador.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_comissao_montador_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_montador.LostFocus
        If txt_comissao_montador.Text <> "" Then
            Dim Recebe_Valor As Double = If(IsNumeric(txt_comissao_montador.Text), CDbl(txt_comissao_montador.Text), 0)
            txt_comissao_montador.Text = Recebe_Valor.ToString("#0.00")
        Else
            txt_comissao_montador.Text = "0,00"
        End If
    End Sub

    Private Sub bt_ferramentas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_ferramentas.Click
        frm_acesso.Atualizar_Tabelas()
    End Sub

    Private Sub txt_valor_acrescimo_nota_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_acrescimo_nota.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_acrescimo_nota_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_acrescimo_nota.LostFocus
        If txt_valor_acrescimo_nota.Text <> "" Then
            Dim Recebe_Valor As Double = If(IsNumeric(txt_valor_acrescimo_nota.Text), CDbl(txt_valor_acrescimo_nota.Text), 0)
            txt_valor_acrescimo_nota.Text = Recebe_Valor.ToString("#0.00")
        Else
            txt_valor_acrescimo_nota.Text = "0,00"
        End If
    End Sub

    Private Sub txt_media_consumo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_media_consumo.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_combustivel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_combustivel.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_aditivo_consumo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_aditivo_consumo.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_medida_dc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_medida_dc.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_medida_fc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_medida_fc.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_media_consumo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_media_consumo.LostFocus
        If txt_media_consumo.Text <> "" Then
            Dim Recebe_Valor As Double = If(IsNumeric(txt_media_consumo.Text), CDbl(txt_media_consumo.Text), 0)
            txt_media_consumo.Text = Recebe_Valor.ToString("#0.00")
        Else
            txt_media_consumo.Text = "0,00"
        End If
    End Sub

    Private Sub txt_valor_combustivel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_combustivel.LostFocus
        If txt_valor_combustivel.Text <> "" Then
            Dim Recebe_Valor As Double = If(IsNumeric(txt_valor_combustivel.Text), CDbl(txt_valor_combustivel.Text), 0)
            txt_valor_combustivel.Text = Recebe_Valor.ToString("#0.00")
        Else
            txt_valor_combustivel.Text = "0,00"
        End If
    End Sub

    Private Sub txt_aditivo_consumo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_aditivo_consumo.LostFocus
        If txt_aditivo_consumo.Text <> "" Then
            Dim Recebe_Valor As Double = If(IsNumeric(txt_aditivo_consumo.Text), CDbl(txt_aditivo_consumo.Text), 0)
            txt_aditivo_consumo.Text = Recebe_Valor.ToString("#0.00")
        Else
            txt_aditivo_consumo.Text = "0,00"
        End If
    End Sub

    Private Sub txt_medida_dc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_medida_dc.LostFocus
        If txt_medida_dc.Text <> "" Then
            Dim Recebe_Valor As Double = If(IsNumeric(txt_medida_dc.Text), CDbl(txt_medida_dc.Text), 0)
            txt_medida_dc.Text = Recebe_Valor.ToString("#0.00")
        Else
            txt_medida_dc.Text = "0,00"
        End If
    End Sub

    Private Sub txt_medida_fc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_medida_fc.LostFocus
        If txt_medida_fc.Text <> "" Then
            Dim Recebe_Valor As Double = If(IsNumeric(txt_medida_fc.Text), CDbl(txt_medida_fc.Text), 0)
            txt_medida_fc.Text = Recebe_Valor.ToString("#0.00")
        Else
            txt_medida_fc.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Any answer other than No deletes every row of feriado, since the delete has no filter. The
    ''' grid is then reloaded, so it ends up empty.
    ''' </summary>
    Private Sub bt_excluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        vPesquisa0 = MsgBox("Deseja realmente excluir TODOS os feriados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")
        If vPesquisa0 = vbNo Then Exit Sub
        Conexao.Execute("delete from feriado")
        Carregar_Feriados()
    End Sub

    ''' <summary>
    ''' Saves the grid contents through Rotina_Salvar_Feriados, which also reloads the grid
    ''' afterwards.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Rotina_Salvar_Feriados()
    End Sub

    Private Sub txt_maior_desconto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_maior_desconto.TextChanged

    End Sub

    Private Sub txt_taxa_juros_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_taxa_juros.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_taxa_juros_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_taxa_juros.LostFocus
        If txt_taxa_juros.Text <> "" Then
            Dim Recebe_Valor As Double = If(IsNumeric(txt_taxa_juros.Text), CDbl(txt_taxa_juros.Text), 0)
            txt_taxa_juros.Text = Recebe_Valor.ToString("#0.00")
        Else
            txt_taxa_juros.Text = "0,00"
        End If
    End Sub

    Private Sub txt_empresa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_empresa.TextChanged

    End Sub

    ''' <summary>
    ''' Replaces the whole feriado table with the grid contents. The grid is treated as the complete
    ''' set, so a row removed from the grid disappears from the table.
    ''' </summary>
    Private Sub Rotina_Salvar_Feriados()
        Conexao.Execute("delete from feriado")
        ' Concatenating with "" turns a Nothing cell value into an empty string. Rows with no
        ' date, such as a blank new-entry row, are therefore skipped rather than inserted.
        For i = 0 To dbg_feriados.RowCount - 1
            If dbg_feriados.Rows(i).Cells(0).Value & "" <> "" Then
                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = Conexao
                ' The two ? markers are bound by position, so the first appended parameter is the
                ' date and the second is the reason.
                cmd.CommandText = "insert into feriado (data_feriado, motivo_feriado) values (?, ?)"
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, dbg_feriados.Rows(i).Cells(0).Value & ""))
                ' The size is the length of the reason text, kept at least 1 so that an empty
                ' reason still gets a nonzero varchar size. For example, "Carnaval" gives 8 and an
                ' empty cell gives 1.
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(dbg_feriados.Rows(i).Cells(1).Value & "")), dbg_feriados.Rows(i).Cells(1).Value & ""))
                cmd.Execute()
            End If
        Next
        ' Reloading shows what was actually stored. Rows that were skipped for having no date do
        ' not come back.
        Carregar_Feriados()
    End Sub

End Class
