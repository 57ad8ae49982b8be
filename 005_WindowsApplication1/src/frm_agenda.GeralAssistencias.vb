' Agenda screen code that lists open service records by date, looks up, prints and marks sales and
' contracts, records item costs and searches service orders. Every query goes through ADODB on the
' shared connection Conexao, mostly through Criar_Comando, which binds typed text as positional
' parameters. The shared recordset TB is recreated, opened, walked and closed inside each handler,
' so one handler's results never carry into the next. Rows are copied into dbg_agenda or
' dbg_pesq_os, and values reach other forms through shared variables such as vPesquisa0 and
' vNumero_Contrato, which are set before those forms are shown.
Imports ADODB

Partial Public Class frm_agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a command on Conexao with one adVarChar input parameter per value, appended in order,
    ''' so the values must match the "?" placeholders left to right. Nothing becomes an empty
    ''' string, and the declared size is the text length but never below 1: ("... id_venda = ? and
    ''' id_usuario = ?", "000000123", "abc") gives sizes 9 and 3.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            Dim texto_valor As String = If(valor, "")
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, texto_valor.Length), texto_valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Rebuilds dbg_agenda from open atendimento records, limited to those where the current user
    ''' is id_usuario or id_captador when vAgenda_Vendas is "Individual". Three passes over the same
    ''' recordset, one per date column, let a record add up to three rows, grouped by kind rather
    ''' than sorted by date.
    ''' </summary>
    Private Sub Rotina_Filtrar()
        dbg_agenda.Rows.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor gives a real RecordCount and lets MoveFirst rewind the recordset
        ' between the three passes.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        If vAgenda_Vendas = "Individual" Then
            ' vUsuario is passed twice because the statement has two placeholders.
            TB.Open(Criar_Comando("Select * from atendimento where (id_usuario = ? or id_captador = ?) and status = 'Aberto'", vUsuario, vUsuario), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)
        Else
            TB.Open("Select * from atendimento where status = 'Aberto'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)
        End If

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Both bounds are inclusive; the picker dates are formatted as "dd-MM-yyyy" text
                ' before the comparison.
                If TB.Fields("data_medicao").Value >= Format(Dt_Data_Inicial.Value, "dd-MM-yyyy") And TB.Fields("data_medicao").Value <= Format(Dt_Data_Final.Value, "dd-MM-yyyy") Then
                    Dim linha As New DataGridViewRow
                    linha.CreateCells(dbg_agenda)
                    linha.Cells(0).Value = TB.Fields("id_atendimento").Value
                    linha.Cells(1).Value = TB.Fields("nome_cliente").Value
                    linha.Cells(2).Value = Format(TB.Fields("data_medicao").Value, "dd/MM/yyyy")
                    linha.Cells(3).Value = "Medição"
                    dbg_agenda.Rows.Add(linha)
                End If
                TB.MoveNext()
            Loop
            ' Rewinds so the second pass sees the same records for data_apresentacao.
            TB.MoveFirst()
            Do While Not TB.EOF
                If TB.Fields("data_apresentacao").Value >= Format(Dt_Data_Inicial.Value, "dd-MM-yyyy") And TB.Fields("data_apresentacao").Value <= Format(Dt_Data_Final.Value, "dd-MM-yyyy") Then
                    Dim linha As New DataGridViewRow
                    linha.CreateCells(dbg_agenda)
                    linha.Cells(0).Value = TB.Fields("id_atendimento").Value
                    linha.Cells(1).Value = TB.Fields("nome_cliente").Value
                    linha.Cells(2).Value = Format(TB.Fields("data_apresentacao").Value, "dd/MM/yyyy")
                    linha.Cells(3).Value = "Apresentação"
                    dbg_agenda.Rows.Add(linha)
                End If
                TB.MoveNext()
            Loop
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Once reached, this stays in effect for the rest of the procedure, so a failing
                ' statement in this pass, or in the final Close, is skipped and execution goes on
                ' with the next one.
                On Error Resume Next
                If TB.Fields("ligar_em").Value >= Format(Dt_Data_Inicial.Value, "dd-MM-yyyy") And TB.Fields("ligar_em").Value <= Format(Dt_Data_Final.Value, "dd-MM-yyyy") Then
                    ' Only values that IsDate accepts are formatted and listed, so an empty
                    ' ligar_em adds no row.
                    If IsDate(TB.Fields("ligar_em").Value) Then
                        Dim linha As New DataGridViewRow
                        linha.CreateCells(dbg_agenda)
                        linha.Cells(0).Value = TB.Fields("id_atendimento").Value
                        linha.Cells(1).Value = TB.Fields("nome_cliente").Value
                        linha.Cells(2).Value = Format(TB.Fields("ligar_em").Value, "dd/MM/yyyy")
                        linha.Cells(3).Value = "Ligar em"
                        dbg_agenda.Rows.Add(linha)
                    End If
                End If
                TB.MoveNext()
            Loop
        End If
        ' Closed here because every other handler reuses TB for its own query.
        TB.Close()
    End Sub
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        frm_cad_cheques_venda.ShowDialog()
    End Sub

    Private Sub bt_requisicao_compra_Click(sender As Object, e As EventArgs) Handles bt_requisicao_compra.Click
        frm_cad_requisicao_compra.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Set before ShowDialog so the value is already in place while the modal search runs.
        vNome_Formulario = "frm_agenda"
        frm_cad_vendas_pesq.ShowDialog()
        ' Mono can't make a form that was shown as a dialog an MDI child later: the next caller gets a new one.
        frm_cad_vendas_pesq.Dispose()
    End Sub

    ''' <summary>
    ''' Prints a sale: the id is padded to nine digits ("123" becomes "000000123") and, if the sale
    ''' belongs to the current user, frm_menu's company id is switched to the sale's company while
    ''' the report form for vModelo_Venda opens. The original id saved in vPesquisa1 is put back
    ''' afterwards.
    ''' </summary>
    Private Sub BT_IMPRIMIR_Click(sender As Object, e As EventArgs) Handles BT_IMPRIMIR.Click
        If Txt_Id_Venda.Text <> "" Then
            vPesquisa1 = frm_menu.TXT_ID_EMPRESA.Text
            vPesquisa0 = Txt_Id_Venda.Text.PadLeft(9, "0"c)
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' Filtering on id_usuario as well means another user's sale leaves the company id
            ' unchanged.
            TB.Open(Criar_Comando("select * from venda_a where id_venda = ? and id_usuario = ?", vPesquisa0, vUsuario), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)
            If TB.RecordCount > 0 Then
                frm_menu.TXT_ID_EMPRESA.Text = TB.Fields("ID_empresa").Value
            End If
            TB.Close()

            ' Show returns without waiting for the report window to close, so the company id is
            ' restored while the report stays open. A model outside these five values opens no
            ' report, but the id is still restored.
            If vModelo_Venda = "MPlanej" Or vModelo_Venda = "MPlanejRS" Then
                frm_rel_cad_venda.MdiParent = frm_menu
                frm_rel_cad_venda.Show()
            ElseIf vModelo_Venda = "MPlanej1" Then
                frm_rel_cad_venda1.MdiParent = frm_menu
                frm_rel_cad_venda1.Show()
            ElseIf vModelo_Venda = "MPlanejLg" Then
                frm_rel_cad_venda_logo.MdiParent = frm_menu
                frm_rel_cad_venda_logo.Show()
            ElseIf vModelo_Venda = "Comercial" Then
                frm_rel_cad_venda_comercial.MdiParent = frm_menu
                frm_rel_cad_venda_comercial.Show()
            ElseIf vModelo_Venda = "GranMarm" Then
                frm_rel_cad_vendas_GranMarm.MdiParent = frm_menu
                frm_rel_cad_vendas_GranMarm.Show()
            End If
            frm_menu.TXT_ID_EMPRESA.Text = vPesquisa1
        Else
            MsgBox("Informe um código para pesquisa.", vbInformation, "Informação.")
            Txt_Id_Venda.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The contract number comes from Txt_Id_Venda or an InputBox; an empty answer pads to
    ''' "000000000". The sale is flagged as printed for the current company before the annex form is
    ''' shown.
    ''' </summary>
    Private Sub BT_CONTRATO_Click(sender As Object, e As EventArgs) Handles BT_CONTRATO.Click
        If Txt_Id_Venda.Text <> "" Then
            vNumero_Contrato = Txt_Id_Venda.Text.PadLeft(9, "0"c)
        Else
            vNumero_Contrato = InputBox("Digite o numero do contrato a ser impresso.")
            vNumero_Contrato = vNumero_Contrato.PadLeft(9, "0"c)
        End If
        sql = "update venda_a set impresso_anexo_um = 'Sim' where id_venda = ? and id_empresa = ?"
        Criar_Comando(sql, vNumero_Contrato, frm_menu.TXT_ID_EMPRESA.Text).Execute()
        frm_rel_anexo_um_mostra.MdiParent = frm_menu
        frm_rel_anexo_um_mostra.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        frm_cad_promissoria.ShowDialog()
    End Sub

    Private Sub bt_cliente1_Click(sender As Object, e As EventArgs) Handles bt_cliente1.Click
        frm_cad_cliente.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only whether SoNumeros returns 0 matters: the key is then dropped, and any other result lets
    ''' the original character through, since the returned code is never written back.
    ''' </summary>
    Private Sub TxtValorRevisado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtValorRevisado.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The text is converted to Double by implicit conversion in the current culture and rewritten
    ''' with two decimals, so "150,5" becomes "150,50" where the comma is the decimal separator; an
    ''' empty box becomes "0,00".
    ''' </summary>
    Private Sub TxtValorRevisado_LostFocus(sender As Object, e As EventArgs) Handles TxtValorRevisado.LostFocus
        If TxtValorRevisado.Text <> "" Then
            Dim b As Double = TxtValorRevisado.Text
            TxtValorRevisado.Text = b.ToString("#0.00")
        Else
            TxtValorRevisado.Text = "0,00"
        End If
    End Sub

    Private Sub TxtValorRevisado_TextChanged(sender As Object, e As EventArgs) Handles TxtValorRevisado.TextChanged

    End Sub

    Private Sub dbg_agenda_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_agenda.CellContentClick

    End Sub

    ''' <summary>
    ''' The id comes from column 0 of the current row. The sales form is shown as an MDI child
    ''' first, then its TXT_ID_ATENDIMENTO is filled and focused.
    ''' </summary>
    Private Sub dbg_agenda_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_agenda.CellContentDoubleClick
        vPesquisa0 = dbg_agenda(0, dbg_agenda.CurrentRow.Index).Value
        frm_cad_vender.MdiParent = frm_menu
        frm_cad_vender.Show()
        frm_cad_vender.TXT_ID_ATENDIMENTO.Text = vPesquisa0
        frm_cad_vender.TXT_ID_ATENDIMENTO.Focus()
    End Sub

    ''' <summary>
    ''' Entering the item field replaces whatever dbg_agenda shows with the items of the sale in
    ''' Txt_Id_Venda, padded to nine digits first. Column 2 is left empty and column 3 holds
    ''' valor_revisado with two decimals.
    ''' </summary>
    Private Sub TxtIdInterno_GotFocus(sender As Object, e As EventArgs) Handles TxtIdInterno.GotFocus
        If Txt_Id_Venda.Text <> "" Then
            Txt_Id_Venda.Text = Txt_Id_Venda.Text.PadLeft(9, "0"c)
            dbg_agenda.Rows.Clear()

            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_b where id_venda = ?", Txt_Id_Venda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    Dim linha As New DataGridViewRow
                    linha.CreateCells(dbg_agenda)
                    linha.Cells(0).Value = TB.Fields("id_interno").Value
                    linha.Cells(1).Value = TB.Fields("descricao_produto").Value
                    linha.Cells(3).Value = Format(TB.Fields("valor_revisado").Value, "#0.00")
                    dbg_agenda.Rows.Add(linha)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            ' Colours come from the formatted text in column 3, read back with CDbl: above zero is
            ' green, while zero or below is red.
            For i As Integer = 0 To dbg_agenda.RowCount - 1
                If CDbl(dbg_agenda.Rows(i).Cells(3).Value) > 0 Then
                    dbg_agenda.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                Else
                    dbg_agenda.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                End If
            Next
        End If
    End Sub

    Private Sub TxtIdInterno_TextChanged(sender As Object, e As EventArgs) Handles TxtIdInterno.TextChanged

    End Sub

    Private Sub Txt_Id_Venda_GotFocus(sender As Object, e As EventArgs) Handles Txt_Id_Venda.GotFocus
        ' Clearing on entry means the LostFocus lookup only runs for an id typed in this visit.
        Txt_Id_Venda.Text = ""
        txt_informacao.Text = ""
    End Sub

    ''' <summary>
    ''' Pads the id and reads the sale header; when cheque_pre_recebido is "Nao", a warning appears
    ''' in txt_informacao, otherwise the box stays as GotFocus left it.
    ''' </summary>
    Private Sub Txt_Id_Venda_LostFocus(sender As Object, e As EventArgs) Handles Txt_Id_Venda.LostFocus
        If Me.Txt_Id_Venda.Text <> "" Then
            Txt_Id_Venda.Text = Txt_Id_Venda.Text.PadLeft(9, "0"c)

            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", Txt_Id_Venda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                If TB.Fields("cheque_pre_recebido").Value = "Nao" Then
                    txt_informacao.Text = "Aguarde para fazer a revisão do projeto. Liberação financeira NÃO EFETUADA."
                End If
            End If
            TB.Close()
        End If
    End Sub

    Private Sub Txt_Id_Venda_TextChanged(sender As Object, e As EventArgs) Handles Txt_Id_Venda.TextChanged

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        frm_pesq_cliente_cadastro.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        frm_pesq_controle_indicador.ShowDialog()
    End Sub

    Private Sub bt_pesquisa_aniversariantes_Click(sender As Object, e As EventArgs) Handles bt_pesquisa_aniversariantes.Click
        frm_pesq_aniversariante.MdiParent = frm_menu
        frm_pesq_aniversariante.Show()
    End Sub

    ''' <summary>
    ''' Needs both a sale id and an item id, then stores TxtValorRevisado as venda_b.valor_custo for
    ''' that item and clears the fields for the next entry. The update is keyed on id_interno alone.
    ''' </summary>
    Private Sub bt_lanca_custo_Click(sender As Object, e As EventArgs) Handles bt_lanca_custo.Click
        If Txt_Id_Venda.Text <> "" Then
            Txt_Id_Venda.Text = Txt_Id_Venda.Text.PadLeft(9, "0"c)
            If TxtIdInterno.Text <> "" Then
                ' CInt turns text such as "0012" into 12 before it is written into the statement.
                sql = "update venda_b set valor_custo = ? where id_interno = '" & CInt(TxtIdInterno.Text) & "'"
                ' The amount is sent with a point as decimal separator, so "150,75" is sent as "150.75".
                Criar_Comando(sql, CDbl(TxtValorRevisado.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)).Execute()
                TxtIdInterno.Text = ""
                TxtValorRevisado.Text = "0,00"
                TxtIdInterno.Focus()
            Else
                MsgBox("Informe o Id Interno do ambiente.", vbInformation, "Infomação.")
                TxtIdInterno.Focus()
            End If
        Else
            MsgBox("Escolha o ID para fazer a conferência da medida real.", vbInformation, "Informação")
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        frm_pesq_minhas_vendas.MdiParent = frm_menu
        frm_pesq_minhas_vendas.Show()
    End Sub

    Private Sub bt_pesq_tit_agenda_Click(sender As Object, e As EventArgs) Handles bt_pesq_tit_agenda.Click
        frm_pesq_tit_agenda.Show()
    End Sub

    Private Sub dbg_astec_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_astec.CellContentClick

    End Sub

    ''' <summary>
    ''' Searches service orders whose razao_social lies between two names and whose data_emissao
    ''' lies between the pickers, both inclusive, ordered by name. Empty name bounds default to "a"
    ''' and "ZZ" and are written back into the boxes.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        dbg_pesq_os.Rows.Clear()

        If txt_nome_inicial.Text = "" Then
            txt_nome_inicial.Text = "a"
        End If
        If txt_nome_final.Text = "" Then
            txt_nome_final.Text = "ZZ"
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        If cmb_tipo_pesquisa.Text = "Todos" Then
            TB.Open(Criar_Comando("Select * from ordem_servico where razao_social >= ? and razao_social <= ? and data_emissao >= '" & Format(Dt_Data_Inicial.Value, "yyyy/MM/dd") & "' and data_emissao <= '" & Format(Dt_Data_Final.Value, "yyyy/MM/dd") & "' order by razao_social ", txt_nome_inicial.Text, txt_nome_final.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)
        Else
            ' Parameter order follows the placeholders: status first, then the lower and upper
            ' name bounds.
            TB.Open(Criar_Comando("Select * from ordem_servico where status = ? and razao_social >= ? and razao_social <= ? and data_emissao >= '" & Format(Dt_Data_Inicial.Value, "yyyy/MM/dd") & "' and data_emissao <= '" & Format(Dt_Data_Final.Value, "yyyy/MM/dd") & "' order by razao_social ", cmb_tipo_pesquisa.Text, txt_nome_inicial.Text, txt_nome_final.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)
        End If
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim linha As New DataGridViewRow
                linha.CreateCells(dbg_pesq_os)
                linha.Cells(0).Value = TB.Fields("id_ordem").Value
                linha.Cells(1).Value = TB.Fields("id_venda").Value
                linha.Cells(2).Value = TB.Fields("id_cliente").Value
                linha.Cells(3).Value = TB.Fields("razao_social").Value
                linha.Cells(4).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                linha.Cells(5).Value = TB.Fields("id_usuario").Value
                linha.Cells(6).Value = TB.Fields("status").Value
                dbg_pesq_os.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Colours dbg_pesq_os rows by their "status" column: "Terminado" green, "Aberto" red, "Lib.p/
    ''' Atend" brown; rows with any other status keep their current colour.
    ''' </summary>
    Private Sub Carregar_Cores()
        For i As Integer = 0 To dbg_pesq_os.RowCount - 1
            If dbg_pesq_os.Rows(i).Cells("status").Value = "Terminado" Then
                dbg_pesq_os.Rows(i).DefaultCellStyle.ForeColor = Color.Green
            ElseIf dbg_pesq_os.Rows(i).Cells("status").Value = "Aberto" Then
                dbg_pesq_os.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_pesq_os.Rows(i).Cells("status").Value = "Lib.p/ Atend" Then
                dbg_pesq_os.Rows(i).DefaultCellStyle.ForeColor = Color.Brown
            End If
        Next
    End Sub

End Class
