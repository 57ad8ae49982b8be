' Loads a sale and its related data into the form, and keeps the installment grid and delivery
' date in step with what the user types. Leaving the sale-number box pads the number to nine
' digits and looks up the sale. If the sale is found, the form, installments, tracking fields,
' history grid and assembly grid are filled in turn. The recordsets TB, TBPesq and TBPesq1 and the
' fields vPesquisa0, vPesquisa1 and vNumero_Contrato are shared with other methods of the class.
' Each loader reopens the recordset it needs rather than relying on what another left open.
' Company-scoped queries take the company id from frm_menu.TXT_ID_EMPRESA.
Imports ADODB
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves every installment in the grid onto the typed day, clamped to what each month has. "0"
    ''' and "00" are rejected, as is any day above 31, and an empty box leaves the grid as it is.
    ''' </summary>
    Private Sub TXT_DIA_VENCIMENTO_LostFocus(sender As Object, e As System.EventArgs) Handles TXT_DIA_VENCIMENTO.LostFocus
        If TXT_DIA_VENCIMENTO.Text = "00" Or TXT_DIA_VENCIMENTO.Text = "0" Or (TXT_DIA_VENCIMENTO.Text <> "" AndAlso Val(TXT_DIA_VENCIMENTO.Text) > 31) Then
            MsgBox("Valor inválido. O dia tem que ser entre 1 e 31.", MsgBoxStyle.Information, "Informação.")
        Else
            If TXT_DIA_VENCIMENTO.Text <> "" Then
                ' Each row is rebuilt as the padded day plus the text from character 4 of its
                ' cell, so the cells must hold dd/MM/yyyy text for the month and year to survive.
                For y = 0 To DBG_VENCIMENTOS.RowCount - 1
                    ' Day 29 needs a clamp only in February, which always gets 28, in leap years
                    ' too.
                    If CInt(TXT_DIA_VENCIMENTO.Text) = 29 Then
                        vPesquisa0 = Format(DBG_VENCIMENTOS.Rows(y).Cells("vencimento").Value, "")
                        ' Month returns an Integer that is stored as text, so the checks below
                        ' compare against "2", "4" and so on; the cell text must convert to a date
                        ' under the current culture.
                        Dim vMes As String = DateAndTime.Month(DBG_VENCIMENTOS.Rows(y).Cells("vencimento").Value)
                        If vMes = "2" Then
                            vPesquisa0 = "28/" & Mid(vPesquisa0, 4, 8)
                            DBG_VENCIMENTOS.Rows(y).Cells("VENCIMENTO").Value = vPesquisa0
                        Else
                            vPesquisa0 = TXT_DIA_VENCIMENTO.Text & "/" & Mid(vPesquisa0, 4, 8)
                            vPesquisa0 = TXT_DIA_VENCIMENTO.Text & "/" & Mid(vPesquisa0, 4, 8)
                            vPesquisa1 = Mid(DBG_VENCIMENTOS.Rows(y).Cells("vencimento").Value, 4, 7)
                            ' Only this assignment reaches the cell; the two above are
                            ' overwritten. For a cell holding 15/03/2024 and day 29, Mid(...,4,7)
                            ' keeps "03/2024" and the result is 29/03/2024.
                            vPesquisa0 = TXT_DIA_VENCIMENTO.Text.PadLeft(2, "0") & "/" & vPesquisa1
                            DBG_VENCIMENTOS.Rows(y).Cells("VENCIMENTO").Value = vPesquisa0
                        End If
                    Else
                        ' Day 30 clamps only in February; the 30-day months take the same 30 the
                        ' user typed.
                        If CInt(TXT_DIA_VENCIMENTO.Text) = 30 Then
                            vPesquisa0 = Format(DBG_VENCIMENTOS.Rows(y).Cells("vencimento").Value, "")
                            Dim vMes As String = DateAndTime.Month(DBG_VENCIMENTOS.Rows(y).Cells("vencimento").Value)
                            If vMes = "2" Then
                                vPesquisa0 = "28/" & Mid(vPesquisa0, 4, 8)
                                DBG_VENCIMENTOS.Rows(y).Cells("VENCIMENTO").Value = vPesquisa0
                            Else
                                If vMes = "4" Or vMes = "6" Or vMes = "9" Or vMes = "11" Then
                                    vPesquisa0 = "30/" & Mid(vPesquisa0, 4, 8)
                                    DBG_VENCIMENTOS.Rows(y).Cells("VENCIMENTO").Value = vPesquisa0
                                Else
                                    vPesquisa0 = TXT_DIA_VENCIMENTO.Text & "/" & Mid(vPesquisa0, 4, 8)
                                    vPesquisa0 = TXT_DIA_VENCIMENTO.Text & "/" & Mid(vPesquisa0, 4, 8)
                                    vPesquisa1 = Mid(DBG_VENCIMENTOS.Rows(y).Cells("vencimento").Value, 4, 7)
                                    vPesquisa0 = TXT_DIA_VENCIMENTO.Text.PadLeft(2, "0") & "/" & vPesquisa1
                                    DBG_VENCIMENTOS.Rows(y).Cells("VENCIMENTO").Value = vPesquisa0
                                End If
                            End If
                        Else
                            ' Day 31 has three cases: February becomes 28, April, June, September
                            ' and November become 30, and the rest keep 31. For example,
                            ' 10/04/2024 becomes 30/04/2024.
                            If CInt(TXT_DIA_VENCIMENTO.Text) = 31 Then
                                vPesquisa0 = Format(DBG_VENCIMENTOS.Rows(y).Cells("vencimento").Value, "")
                                Dim vMes As String = DateAndTime.Month(DBG_VENCIMENTOS.Rows(y).Cells("vencimento").Value)
                                If vMes = "2" Then
                                    vPesquisa0 = "28/" & Mid(vPesquisa0, 4, 8)
                                    DBG_VENCIMENTOS.Rows(y).Cells("VENCIMENTO").Value = vPesquisa0
                                Else
                                    If vMes = "4" Or vMes = "6" Or vMes = "9" Or vMes = "11" Then
                                        vPesquisa0 = "30/" & Mid(vPesquisa0, 4, 8)
                                        DBG_VENCIMENTOS.Rows(y).Cells("VENCIMENTO").Value = vPesquisa0
                                    Else
                                        vPesquisa0 = TXT_DIA_VENCIMENTO.Text & "/" & Mid(vPesquisa0, 4, 8)
                                        vPesquisa0 = TXT_DIA_VENCIMENTO.Text & "/" & Mid(vPesquisa0, 4, 8)
                                        vPesquisa1 = Mid(DBG_VENCIMENTOS.Rows(y).Cells("vencimento").Value, 4, 7)
                                        vPesquisa0 = TXT_DIA_VENCIMENTO.Text.PadLeft(2, "0") & "/" & vPesquisa1
                                        DBG_VENCIMENTOS.Rows(y).Cells("VENCIMENTO").Value = vPesquisa0
                                    End If
                                End If
                            Else
                                ' Days 1 to 28 exist in every month, so no clamp is needed.
                                ' PadLeft turns "5" into "05", so 15/03/2024 becomes 05/03/2024.
                                vPesquisa0 = TXT_DIA_VENCIMENTO.Text & "/" & Mid(vPesquisa0, 4, 8)
                                vPesquisa1 = Mid(DBG_VENCIMENTOS.Rows(y).Cells("vencimento").Value, 4, 7)
                                vPesquisa0 = TXT_DIA_VENCIMENTO.Text.PadLeft(2, "0") & "/" & vPesquisa1
                                DBG_VENCIMENTOS.Rows(y).Cells("VENCIMENTO").Value = vPesquisa0
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' A changed coefficient recalculates the installments, but only when the box is not empty.
    ''' </summary>
    Private Sub TXT_COEFICIENTE_LostFocus(sender As Object, e As System.EventArgs) Handles TXT_COEFICIENTE.LostFocus
        If TXT_COEFICIENTE.Text <> "" Then
            Calcular_Parcelamento()
        End If
    End Sub


    Private Sub BT_CONTRATO_Click(sender As System.Object, e As System.EventArgs) Handles BT_CONTRATO.Click
        ' The sale number on screen wins over any earlier contract number. The count "9" is
        ' converted to the integer 9, so the number is zero-filled to nine characters.
        If TXT_ID_VENDA.Text <> "" Then
            vNumero_Contrato = TXT_ID_VENDA.Text.PadLeft("9", "0")
        Else
            ' A number left in vNumero_Contrato by an earlier print is reused without asking. An
            ' empty or cancelled prompt pads to nine zeros.
            If vNumero_Contrato = "" Then
                vNumero_Contrato = InputBox("Digite o numero do contrato a ser impresso.")
                vNumero_Contrato = vNumero_Contrato.PadLeft("9", "0")
            End If
        End If
        ' The sale is flagged as having its first annex printed before the report opens. The two ?
        ' markers take the contract number and the company id, in that order.
        sql = "update venda_a set impresso_anexo_um = 'Sim' where id_venda = ? and id_empresa = ?"
        Criar_Comando(sql, vNumero_Contrato, frm_menu.TXT_ID_EMPRESA.Text).Execute()
        ' The report window opens as a child of the main menu window.
        frm_rel_anexo_um_mostra.MdiParent = frm_menu
        frm_rel_anexo_um_mostra.Show()
    End Sub

    Private Sub BT_ENTREGAR_EM_Click(sender As System.Object, e As System.EventArgs) Handles BT_ENTREGAR_EM.Click
        Somar_Dias_Entrega()
    End Sub


    Private Sub Somar_Dias_Entrega()
        ' Counting starts from the current moment, time of day included, not from the sale date.
        DT_ENTREGAR_EM.Value = Now
        If vSomar_Dias_Uteis_Corridos = "Corridos" Then
            DT_ENTREGAR_EM.Value = DT_ENTREGAR_EM.Value.AddDays(vQtde_Dias_Entrega)
        Else
            If vSomar_Dias_Uteis_Corridos = "Uteis" Then
                ' Two extra days are added for every five business days as an estimate of
                ' weekends. Ten days gives 10/5*2+10 = 14, and seven gives 9.8, so the fraction
                ' moves the time of day too. Any mode other than these two leaves the date at now.
                DT_ENTREGAR_EM.Value = DT_ENTREGAR_EM.Value.AddDays(((vQtde_Dias_Entrega / 5) * 2) + vQtde_Dias_Entrega)
            End If
        End If
    End Sub


    Private Sub TXT_ID_VENDA_LostFocus(sender As Object, e As System.EventArgs) Handles TXT_ID_VENDA.LostFocus
        If TXT_ID_VENDA.Text <> "" Then
            If frm_menu.TXT_ID_EMPRESA.Text <> "" Then
                ' The padded number is written back into the box, so every loader below queries
                ' with the nine-digit text.
                TXT_ID_VENDA.Text = TXT_ID_VENDA.Text.PadLeft("9", "0")
                TBPesq = New Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                ' This lookup filters on the sale id only, not the company. The client-side cursor
                ' makes RecordCount an actual count.
                TBPesq.Open(Criar_Comando("Select * from venda_a where id_venda = ?", TXT_ID_VENDA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount = 0 Then
                    MsgBox("Registro de venda não encontrado.", MsgBoxStyle.Information, "Informação.")
                Else
                    ' On a hit, the form, installments, tracking, control locks, history and
                    ' assembly are loaded in this order.
                    Atualizar_Form_Venda()
                    Carregar_Grid_Parcelamento_do_Parcelamento()
                    Atualizar_Acompanhamento()
                    Bloquear_Controles_Apuracao()
                    Atualizar_Grid_Historico_Venda()
                    Atualizar_Grid_Montagem()
                End If
            Else
                MsgBox("Informe o código da empresa.", MsgBoxStyle.Information, "Informação.")
            End If
        End If
    End Sub

    Private Sub Atualizar_Grid_Montagem()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' Each assembly row of this sale and company becomes one grid line, with item and team ids
        ' expanded by two more lookups.
        TB.Open(Criar_Comando("Select * from montagem where id_venda = ? and id_empresa = ?", TXT_ID_VENDA.Text, frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Once set, Resume Next applies to the rest of the method. When a lookup below
                ' finds no row, the failing read is skipped and that cell stays empty instead of
                ' stopping the loop.
                On Error Resume Next
                Dim row0 As New DataGridViewRow()
                On Error Resume Next
                row0.CreateCells(dbg_montagem)
                row0.Cells(0).Value = TB.Fields("data_emissao").Value

                ' TBPesq is reassigned here, so the recordset it held before this call is
                ' replaced.
                TBPesq = New Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                TBPesq.Open(Criar_Comando("Select * from venda_b where id_interno = ?", TB.Fields("item").Value), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                End If
                row0.Cells(1).Value = TB.Fields("item").Value & " - " & TBPesq.Fields("descricao_produto").Value
                TBPesq.Close()

                TBPesq = New Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                TBPesq.Open(Criar_Comando("Select * from usuario where id_usuario = ?", TB.Fields("id_equipe").Value), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                End If
                row0.Cells(2).Value = TB.Fields("id_equipe").Value & " - " & TBPesq.Fields("nome").Value
                TBPesq.Close()
                row0.Cells(3).Value = TB.Fields("data_termino_montagem").Value

                ' Rows are appended to whatever the grid already shows; nothing here clears it
                ' first.
                dbg_montagem.Rows.Add(row0)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Atualizar_Grid_Historico_Venda()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from historico_venda where id_venda = ? and id_empresa = ?", TXT_ID_VENDA.Text, frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim row0 As New DataGridViewRow()
                ' Errors from here on skip the failing statement, so a bad field leaves its cell
                ' blank and the loop continues.
                On Error Resume Next
                row0.CreateCells(dbg_comentario_venda)
                row0.Cells(0).Value = TB.Fields("data_lancamento").Value
                row0.Cells(1).Value = TB.Fields("comentario").Value
                dbg_comentario_venda.Rows.Add(row0)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Atualizar_Acompanhamento()
        TBPesq1 = New Recordset
        TBPesq1.CursorLocation = CursorLocationEnum.adUseClient
        ' A separate recordset, TBPesq1, is used, so TB and TBPesq are untouched. Only the first
        ' tracking record is read.
        TBPesq1.Open(Criar_Comando("Select * from acompanhamento where id_venda = ? and id_empresa = ?", TXT_ID_VENDA.Text, frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TBPesq1.RecordCount > 0 Then
            TBPesq1.MoveFirst()
            ' A Null field cannot convert to text, so that assignment is skipped and the box keeps
            ' its previous text. That leftover text then decides the color below.
            On Error Resume Next
            txt_entrega_inicial_prev.Text = TBPesq1.Fields("entrega_inicial_prev").Value
            txt_conferencia_medida_prev.Text = TBPesq1.Fields("conferencia_medida_prev").Value
            txt_liberacao_financeira_prev.Text = TBPesq1.Fields("liberacao_financeira_prev").Value
            txt_revisao_projeto_prev.Text = TBPesq1.Fields("revisao_projeto_prev").Value
            txt_implantacao_pedido_prev.Text = TBPesq1.Fields("implantacao_pedido_prev").Value
            txt_programacao_entrega_prev.Text = TBPesq1.Fields("programacao_entrega_prev").Value
            txt_programacao_montagem_prev.Text = TBPesq1.Fields("programacao_montagem_prev").Value

            txt_conferencia_medida_real.Text = TBPesq1.Fields("conferencia_medida_real").Value
            txt_liberacao_financeira_real.Text = TBPesq1.Fields("liberacao_financeira_real").Value
            txt_revisao_projeto_real.Text = TBPesq1.Fields("revisao_projeto_real").Value
            txt_implantacao_pedido_real.Text = TBPesq1.Fields("implantacao_projeto_real").Value
            txt_chegada_mercadoria_real.Text = TBPesq1.Fields("chegada_mercadoria_real").Value
            txt_programacao_montagem_real.Text = TBPesq1.Fields("programacao_montagem_real").Value
            txt_data_entrega_real.Text = TBPesq1.Fields("data_entrega_real").Value

            ' Each real-date box turns green when it has a value and red when it is empty. The
            ' planned boxes are not colored, and nothing changes when no tracking record exists.
            If txt_conferencia_medida_real.Text <> "" Then
                txt_conferencia_medida_real.BackColor = Color.Green
            Else
                txt_conferencia_medida_real.BackColor = Color.Red
            End If
            If txt_liberacao_financeira_real.Text <> "" Then
                txt_liberacao_financeira_real.BackColor = Color.Green
            Else
                txt_liberacao_financeira_real.BackColor = Color.Red
            End If
            If txt_revisao_projeto_real.Text <> "" Then
                txt_revisao_projeto_real.BackColor = Color.Green
            Else
                txt_revisao_projeto_real.BackColor = Color.Red
            End If
            If txt_implantacao_pedido_real.Text <> "" Then
                txt_implantacao_pedido_real.BackColor = Color.Green
            Else
                txt_implantacao_pedido_real.BackColor = Color.Red
            End If
            If txt_chegada_mercadoria_real.Text <> "" Then
                txt_chegada_mercadoria_real.BackColor = Color.Green
            Else
                txt_chegada_mercadoria_real.BackColor = Color.Red
            End If
            If txt_programacao_montagem_real.Text <> "" Then
                txt_programacao_montagem_real.BackColor = Color.Green
            Else
                txt_programacao_montagem_real.BackColor = Color.Red
            End If
            If txt_data_entrega_real.Text <> "" Then
                txt_data_entrega_real.BackColor = Color.Green
            Else
                txt_data_entrega_real.BackColor = Color.Red
            End If
        End If
    End Sub

    Private Sub Atualizar_Grid_Parcelamento_Bd()
        ' The installment-number column is locked against editing.
        DBG_VENCIMENTOS.Columns(0).ReadOnly = True
        TBPesq = New Recordset
        TBPesq.CursorLocation = CursorLocationEnum.adUseClient
        ' Receivable titles are matched on id_titulo equal to the padded sale number and on the
        ' company.
        TBPesq.Open(Criar_Comando("Select * from ct_rec where id_titulo = ? and id_empresa = ?", TXT_ID_VENDA.Text, frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                Dim row0 As New DataGridViewRow()
                row0.CreateCells(DBG_VENCIMENTOS)
                row0.Cells(0).Value = TBPesq.Fields("id_parcela").Value
                ' Values are shown with two decimals. For example, 1234.5 becomes 1234.50, with
                ' the decimal separator taken from the current culture.
                row0.Cells(1).Value = Format(TBPesq.Fields("valor_total").Value, "#0.00")
                ' This dd/MM/yyyy text is the layout the due-day handler slices when it keeps
                ' characters 4 to 10.
                row0.Cells(2).Value = Format(TBPesq.Fields("data_vencimento").Value, "dd/MM/yyyy")
                row0.Cells(3).Value = TBPesq.Fields("FormaPagto").Value
                row0.Cells(4).Value = TBPesq.Fields("Ncheque").Value
                row0.Cells(5).Value = TBPesq.Fields("CCorrente").Value
                DBG_VENCIMENTOS.Rows.Add(row0)
                TBPesq.MoveNext()
            Loop
        End If
    End Sub

End Class
