' Event handlers for the sales form: they look up and validate typed values against the database,
' tidy address and email text, fill the installment and cheque grids, and open related search,
' report and calculator forms. Most lookups reuse the shared recordset field TB: each handler
' creates a fresh client-side recordset, opens it through Criar_Comando or a plain SQL string on
' Conexao, reads it and closes it before returning. Several handlers share state through module
' variables such as vContador, vPesquisa0, vNumero_Contrato and vNome_Formulario. These are set
' just before the dependent form is shown or the dependent value is read. When a lookup fails,
' some handlers call frm_acesso.Carregar_Dados_Conexao to reload the connection data.
Imports TalroLio.BoletoX
Imports TalroLio.BoletoX.EnuTamCodigoBarras
Imports System.Drawing.Color
Imports SyroVo
Imports SyroVo.Util
Imports System.Web.UI.WebControls
Imports System.Web.DynamicData

Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Warns how many unfinished sales ('Nao' in servico_terminado, 'ven' in orc_val) already have
    ''' their delivery on the picked date. Every such sale is read, and the date match is done row
    ''' by row in the loop rather than in the SQL.
    ''' </summary>
    Private Sub DT_ENTREGAR_EM_LostFocus(sender As Object, e As EventArgs) Handles DT_ENTREGAR_EM.LostFocus
        TB = New ADODB.Recordset
        ' A client-side cursor is what makes RecordCount return the real row count, which the
        ' check below depends on; with a server cursor ADO may report -1.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where servico_terminado = 'Nao' and orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic,
                ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            vContador = 0
            TB.MoveFirst()
            While Not TB.EOF
                ' The field is compared with the picker value written as four-digit year,
                ' two-digit month and two-digit day joined by hyphens. A row only counts when its
                ' stored value matches that text form.
                If TB.Fields("data_entrega").Value = Format(DT_ENTREGAR_EM.Value, "yyyy-MM-dd") Then
                    vContador = vContador + 1
                End If
                TB.MoveNext()
            End While
            ' vContador is reset only inside the RecordCount branch, so the message depends solely
            ' on matches found in this pass.
            If vContador > 0 Then
                MsgBox("Existe(m) " & vContador & " entrega(s) agendada para este dia. Verifique se há possibilidades de mais entregas/montagem.", MsgBoxStyle.Information, "Informação.")
            End If

        End If
        ' Reached from both branches, so the recordset is closed whether or not any rows came
        ' back.
        TB.Close()
    End Sub

    ''' <summary>
    ''' Adds a comment to the sale's history. The nested checks run in a fixed order: sale id,
    ''' seller id, comment, then company. The first empty field stops the insert, shows its own
    ''' message and takes the focus.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If TXT_ID_VENDA.Text <> "" Then
            If TXT_ID_VENDEDOR.Text <> "" Then
                If txt_comentario_venda.Text <> "" Then
                    If frm_menu.TXT_ID_EMPRESA.Text <> "" Then

                        sql = "insert into historico_venda (id_venda,data_lancamento,comentario,id_usuario,id_empresa) values (?, ?, ?, ?, ?)"
                        ' The values are passed positionally and must stay in the same order as
                        ' the five placeholders; the entry date is today's date in yyyy-MM-dd
                        ' form.
                        Criar_Comando(sql, TXT_ID_VENDA.Text, Format(Now, "yyyy-MM-dd"), txt_comentario_venda.Text, TXT_ID_VENDEDOR.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()
                        ' Reloads the history grid so the new row shows. The comment box is not
                        ' cleared, so pressing the button again inserts the same text again.
                        Atualizar_Grid_Historico_Venda()
                    Else
                        MsgBox("Falta informar a qual empresa pertence o pedido.", MsgBoxStyle.Information, "Informação.")
                        frm_menu.CMB_RAZAO_EMPRESA.Focus()

                    End If
                Else
                        MsgBox("Informe o comentário sobre a venda.", MsgBoxStyle.Information, "Informação.")
                        txt_comentario_venda.Focus()

                End If
            Else
                    MsgBox("Falta infomar o nome do vendedor.", MsgBoxStyle.Information, "Informação.")
                    TXT_ID_VENDEDOR.Focus()

            End If
        Else
                MsgBox("Falta informar o código da venda.", MsgBoxStyle.Information, "Informação.")
                TXT_ID_VENDA.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Copies the id of the family whose description equals the combo text. When nothing matches,
    ''' txt_id_familia keeps whatever id it held before.
    ''' </summary>
    Private Sub cmb_familia_LostFocus(sender As Object, e As EventArgs) Handles cmb_familia.LostFocus

        If cmb_familia.Text <> "" Then
            Try
                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open(Criar_Comando("Select * from familia where descricao_familia = ?", cmb_familia.Text), , ADODB.CursorTypeEnum.adOpenDynamic,
                            ADODB.LockTypeEnum.adLockOptimistic)
                    If TB.RecordCount > 0 Then
                        TB.MoveFirst()
                    txt_id_familia.Text = TB.Fields.Item("id_familia").Value
                End If
                TB.Close()
            Catch ex As Exception
                MsgBox("Erro de conexão de rede. Tente novamente.", MsgBoxStyle.Information, "Informação.")
                frm_acesso.Carregar_Dados_Conexao()
            End Try
        End If
    End Sub

    Private Sub BT_LANCAR_CHEQUES_Click(sender As Object, e As EventArgs)
        frm_cad_cheques_venda.Show()
    End Sub

    ''' <summary>
    ''' Empties the due-day field first, then recalculates the installments and reloads the grid.
    ''' The calculation must run before the grid load in both this handler and the first-installment
    ''' handler below.
    ''' </summary>
    Private Sub TXT_INTERVALO_LostFocus(sender As Object, e As EventArgs) Handles TXT_INTERVALO.LostFocus
        TXT_DIA_VENCIMENTO.Text = ""
        Calcular_Parcelamento()
        Carregar_Grid_Parcelamento()

    End Sub

    Private Sub TXT_PRIMEIRA_PARCELA_LostFocus(sender As Object, e As EventArgs) Handles TXT_PRIMEIRA_PARCELA.LostFocus

        Calcular_Parcelamento()
        Carregar_Grid_Parcelamento()

    End Sub

    Private Sub TXT_DESCRICAO_PRODUTO_LostFocus(sender As Object, e As EventArgs) Handles TXT_DESCRICAO_PRODUTO.LostFocus
        ' Runs on every focus loss while vGarantia is set. For example, "Mesa" with vGarantia "1
        ' ano" becomes "Mesa - Garantia: 1 ano", and leaving the field again appends the suffix a
        ' second time.
        If vGarantia <> "" Then
            TXT_DESCRICAO_PRODUTO.Text = TXT_DESCRICAO_PRODUTO.Text & " - Garantia: " & vGarantia
        End If

    End Sub

    Private Sub TXT_ENDERECO_LostFocus(sender As Object, e As EventArgs) Handles TXT_ENDERECO.LostFocus
        TXT_ENDERECO.Text = TXT_ENDERECO.Text.ToUpper
    End Sub

    Private Sub TXT_BAIRRO_LostFocus(sender As Object, e As EventArgs) Handles TXT_BAIRRO.LostFocus
        TXT_BAIRRO.Text = TXT_BAIRRO.Text.ToUpper

    End Sub

    ''' <summary>
    ''' An empty delivery address defaults to the customer address. For example, street "RUA A",
    ''' number "10" and district "CENTRO" give "RUA A,n.10 CENTRO".
    ''' </summary>
    Private Sub TXT_ENDERECO_ENTREGA_LostFocus(sender As Object, e As EventArgs) Handles TXT_ENDERECO_ENTREGA.LostFocus
        If TXT_ENDERECO_ENTREGA.Text = "" Then
            TXT_ENDERECO_ENTREGA.Text = TXT_ENDERECO.Text & ",n." & TXT_NUMERO_ENDERECO.Text & " " & TXT_BAIRRO.Text
        End If
        ' Upper-cases both the typed address and the default one, matching the upper-casing done
        ' on the street and district fields.
        TXT_ENDERECO_ENTREGA.Text = TXT_ENDERECO_ENTREGA.Text.ToUpper

    End Sub

    Private Sub bt_pesq_atendimento_Click(sender As Object, e As EventArgs) Handles bt_pesq_atendimento.Click
        frm_cad_atendimento_pesq.MdiParent = frm_menu
        frm_cad_atendimento_pesq.Show()
    End Sub

    ''' <summary>
    ''' This handler and the budget one below share one search form and the same vNome_Formulario
    ''' value; they differ only in which grid loader runs after Show.
    ''' </summary>
    Private Sub bt_pesq_venda_Click(sender As Object, e As EventArgs) Handles bt_pesq_venda.Click
        vNome_Formulario = "frm_vender"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
        frm_cad_vendas_pesq.Carregar_Grid_vendas()

    End Sub

    Private Sub bt_pesq_orcamento_Click(sender As Object, e As EventArgs) Handles bt_pesq_orcamento.Click
        vNome_Formulario = "frm_vender"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
        frm_cad_vendas_pesq.Carregar_Grid_Orçamentos()

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If TXT_ID_ATENDIMENTO.Text <> "" Then
            ' The company id is appended straight after the attendance id with no separator. For
            ' example, attendance "123" and company "4" open the folder ending in "1234".
            vPesquisa0 = frm_menu.TXT_ID_EMPRESA.Text

            ' From here to the end of the method errors are ignored, so a missing folder opens
            ' nothing and shows no message.
            On Error Resume Next
            System.Diagnostics.Process.Start("c:\RenvaVo\Clientes\" & TXT_ID_ATENDIMENTO.Text & vPesquisa0)
        Else
            MsgBox("Escolha um atendimento para pesquisa.", MsgBoxStyle.Information, "Informação.")
            TXT_ID_ATENDIMENTO.Focus()
        End If

    End Sub

    Private Sub TXT_REFERENCIA_TextChanged(sender As Object, e As EventArgs) Handles TXT_REFERENCIA.TextChanged

    End Sub

    Private Sub txt_cep_rua_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cep_rua.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' SoNumeros returns 0 for a key it rejects; marking the event handled keeps that character
        ' out of the box.
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_cep_rua_LostFocus(sender As Object, e As EventArgs) Handles txt_cep_rua.LostFocus

    End Sub

    Private Sub txt_cep_rua_TextChanged(sender As Object, e As EventArgs) Handles txt_cep_rua.TextChanged

    End Sub

    Private Sub TXT_NUMERO_ENDERECO_TextChanged(sender As Object, e As EventArgs) Handles TXT_NUMERO_ENDERECO.TextChanged

    End Sub

    Private Sub TXT_PERSPECTIVA_VENDA_TextChanged(sender As Object, e As EventArgs) Handles TXT_PERSPECTIVA_VENDA.TextChanged

    End Sub

    Private Sub cmb_perdido_LostFocus(sender As Object, e As EventArgs) Handles cmb_perdido.LostFocus
        ' Accepts an empty value or one of the eight listed reasons, matched exactly as written.
        ' Any other text only shows the warning: the field keeps its text and the focus is not
        ' moved.
        If cmb_perdido.Text <> "" Then
            If cmb_perdido.Text <> "Não gostou" Then
                If cmb_perdido.Text <> "Preço" Then
                    If cmb_perdido.Text <> "Concorrência" Then
                        If cmb_perdido.Text <> "Prazo entrega" Then
                            If cmb_perdido.Text <> "Atendimento" Then
                                If cmb_perdido.Text <> "Projeto inadequado" Then
                                    If cmb_perdido.Text <> "Desistiu s/ falar" Then
                                        If cmb_perdido.Text <> "Outros" Then
                                            MsgBox("Escolha uma opção válida.", MsgBoxStyle.Information, "Informação")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        frm_cad_valor_promob_venda.ShowDialog()

    End Sub

    Private Sub DT_DATA_MEDICAO_LostFocus(sender As Object, e As EventArgs) Handles DT_DATA_MEDICAO.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The date goes into the SQL as text built by concatenation, unlike the parameterised
        ' lookups elsewhere in this file.
        TB.Open("Select * from atendimento where status = 'Aberto' and data_medicao = '" & Format(DT_DATA_MEDICAO.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic,
                ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' The count is saved before the recordset is closed. Closing it first means it is not
            ' held open while the Yes/No dialog waits.
            vContador = TB.RecordCount
            TB.MoveFirst()
            TB.Close()

            If vContador > 0 Then
                vPergunta = MsgBox("Existe " & vContador & " medição agendada para este dia. Deseja visualizar a agenda?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Informação.")
                If vPergunta = vbYes Then
                    frm_pesq_agenda_medicao.Show()

                End If
            End If
        Else
            TB.Close()
        End If
    End Sub

    Private Sub cmb_captador_LostFocus(sender As Object, e As EventArgs) Handles cmb_captador.LostFocus
        ' Reloads the connection data on every focus loss, before the lookup and even when the
        ' combo is empty.
        Call frm_acesso.Carregar_Dados_Conexao
        If cmb_captador.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from usuario where nome = ?", cmb_captador.Text), , ADODB.CursorTypeEnum.adOpenDynamic,
                                ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' From this point errors are skipped for the rest of the method, including the
                ' Close calls.
                On Error Resume Next
                ' The DBNull test comes first, so CStr is never applied to a null field, and an
                ' empty id leaves txt_id_captador unchanged.
                If Not IsDBNull(TB.Fields("id_usuario").Value) AndAlso CStr(TB.Fields("id_usuario").Value) <> "" Then
                    txt_id_captador.Text = TB.Fields("id_usuario").Value

                End If
                TB.Close()
            Else
                TB.Close()
                ' The dialog shows Retry and Cancel buttons, but the answer is not read; either
                ' choice returns the focus to the combo.
                MsgBox("Registro não encontrado.", vbRetryCancel, "Erro na escolha.")
                cmb_captador.Focus()
            End If
        Else
            ' Clearing the captador name also clears its id, so no stale id stays behind.
            txt_id_captador.Text = ""
        End If
    End Sub

    Private Sub txt_agencia_LostFocus(sender As Object, e As EventArgs) Handles txt_agencia.LostFocus
        ' txt_cheque_inicial doubles as the running cheque counter inside the loop, so its
        ' original text is saved here and restored after the loop.
        vPesquisa0 = txt_cheque_inicial.Text
        For V As Integer = 0 To DBG_VENCIMENTOS.RowCount - 1
            ' A start that is not a whole number leaves the cheque numbers as they are. Format
            ' pads the number to six digits.
            Dim vCheque As Integer
            If Integer.TryParse(txt_cheque_inicial.Text, vCheque) Then
                DBG_VENCIMENTOS.Rows(V).Cells.Item("NCheque").Value = Format(vCheque, "000000")

                ' Advances the counter for the next row. For example, start "123" over three rows
                ' gives "000123", "000124" and "000125", and the box ends back at "123". Numbers
                ' longer than six digits are not cut by the format.
                txt_cheque_inicial.Text = vCheque + 1
            End If

            ' Account, bank and agency are written to every row even when the cheque start is not
            ' a whole number.
            DBG_VENCIMENTOS.Rows(V).Cells.Item("CCorrente").Value = txt_conta_corrente.Text
            DBG_VENCIMENTOS.Rows(V).Cells.Item("Banco").Value = txt_banco.Text
            DBG_VENCIMENTOS.Rows(V).Cells.Item("Agencia").Value = txt_agencia.Text

        Next
        txt_cheque_inicial.Text = vPesquisa0

    End Sub

    Private Sub CMB_NOME_CONDICAO_PAGAMENTO_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_NOME_CONDICAO_PAGAMENTO.SelectedIndexChanged

    End Sub

    Private Sub DBG_PRODUTOS_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBG_PRODUTOS.CellContentClick

    End Sub

    Private Sub CMB_NOME_VENDEDOR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_NOME_VENDEDOR.SelectedIndexChanged

    End Sub

    Private Sub CMB_NOME_CLIENTE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_NOME_CLIENTE.SelectedIndexChanged

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If TXT_ID_VENDA.Text <> "" Then
            ' Pads the sale id to nine digits with leading zeros. For example, "123" becomes
            ' "000000123".
            vNumero_Contrato = TXT_ID_VENDA.Text.PadLeft(9, "0")

        Else

            ' Always prompts when there is no sale id. A cancelled or empty prompt still pads to
            ' nine zeros, and the report form opens anyway.
            vNumero_Contrato = InputBox("Digite o numero do anexo a ser impresso.")
            vNumero_Contrato = vNumero_Contrato.PadLeft(9, "0")

        End If

        frm_rel_anexo_banco_mostra.MdiParent = frm_menu
        frm_rel_anexo_banco_mostra.Show()


    End Sub

    Private Sub CMB_MARKETING_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_MARKETING.SelectedIndexChanged

    End Sub

    Private Sub txt_idvenda_indicador_LostFocus(sender As Object, e As EventArgs) Handles txt_idvenda_indicador.LostFocus
        If txt_idvenda_indicador.Text <> "" Then
            ' Pads the id to nine digits before the lookup, because venda_a is queried with the
            ' padded form.
            txt_idvenda_indicador.Text = txt_idvenda_indicador.Text.PadLeft(9, "0")

            Try
                Consultar_ID_Venda_Indicador()
            Catch ex As Exception
                    frm_acesso.Carregar_Dados_Conexao
                    Consultar_ID_Venda_Indicador()

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Makes the customer of another sale the indicator. It copies that sale's client id and name,
    ''' clears the architect fields, and sets both point flags to "0" and the indicator type to "C".
    ''' </summary>
    Private Sub Consultar_ID_Venda_Indicador()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_idvenda_indicador.Text), , ADODB.CursorTypeEnum.adOpenDynamic,
                                ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' From here on a failing field read is skipped and the following assignments still
            ' run, so one missing value does not stop the rest.
            On Error Resume Next
            txt_idcod_indicador.Text = TB.Fields("id_cliente").Value
            cmb_nome_indicador.Text = TB.Fields("razao_social").Value
            TXT_ID_ARQUITETO.Text = ""
            CMB_NOME_ARQUITETO.Text = ""
            vStatus_Ponto = "0"
            vStatus_Ponto_Terceiro = "0"
            vTipo_Indicador = "C"
            TB.Close()

        Else
            TB.Close()
            MsgBox("Venda não encontrada. Verifique!", vbInformation, "Informação.")
            ' An unknown sale clears the box and returns the focus, so an invalid id cannot stay
            ' in the field.
            txt_idvenda_indicador.Text = ""
            txt_idvenda_indicador.Focus()
        End If
    End Sub

    Private Sub txt_idvenda_indicador_TextChanged(sender As Object, e As EventArgs) Handles txt_idvenda_indicador.TextChanged

    End Sub

    Private Sub TXT_ID_VENDA_TextChanged(sender As Object, e As EventArgs) Handles TXT_ID_VENDA.TextChanged

    End Sub

    Private Sub CMB_NOME_PRODUTO_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_NOME_PRODUTO.SelectedIndexChanged

    End Sub

    Private Sub CMB_NOME_FINANCEIRA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_NOME_FINANCEIRA.SelectedIndexChanged

    End Sub

    Private Sub CMB_PERFIL_CLIENTE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_PERFIL_CLIENTE.SelectedIndexChanged

    End Sub

    Private Sub CMB_MOTIVACAO_CLIENTE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_MOTIVACAO_CLIENTE.SelectedIndexChanged

    End Sub

    Private Sub Label93_Click(sender As Object, e As EventArgs) Handles Label93.Click

    End Sub

    Private Sub TXT_EMAIL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMAIL.LostFocus
        ' Stores e-mail addresses in lower case, the opposite of the address fields.
        TXT_EMAIL.Text = TXT_EMAIL.Text.ToLower

    End Sub

    Private Sub TXT_EMAIL_TextChanged(sender As Object, e As EventArgs) Handles TXT_EMAIL.TextChanged

    End Sub

    Private Sub TXT_ID_ATENDIMENTO_TextChanged(sender As Object, e As EventArgs) Handles TXT_ID_ATENDIMENTO.TextChanged

    End Sub

    Private Sub CMB_NOME_ARQUITETO_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_NOME_ARQUITETO.SelectedIndexChanged

    End Sub

    Private Sub CMB_NOME_CONDOMINIO_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_NOME_CONDOMINIO.SelectedIndexChanged

    End Sub

    Private Sub cmb_familia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_familia.SelectedIndexChanged

    End Sub

    Private Sub cmb_concorrente_1_LostFocus(sender As Object, e As EventArgs) Handles cmb_concorrente_1.LostFocus
        ' The name is upper-cased before the lookup, so "abc" and "ABC" find the same row. The
        ' lookup runs even when the combo is empty.
        cmb_concorrente_1.Text = cmb_concorrente_1.Text.ToUpper()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from concorrente where concorrente = ?", cmb_concorrente_1.Text), , ADODB.CursorTypeEnum.adOpenDynamic,
                            ADODB.LockTypeEnum.adLockOptimistic)
        ' Inserts the name only when no row matched and the text is not empty, then reloads the
        ' competitor lists so the new name can be picked. The second and third competitor handlers
        ' below repeat this exact sequence.
        If TB.RecordCount = 0 AndAlso cmb_concorrente_1.Text <> "" Then
            TB.Close()
            Criar_Comando("insert into concorrente(concorrente) values (?)", cmb_concorrente_1.Text).Execute()
            Carregar_Concorrente()
        Else
            TB.Close()
        End If
    End Sub

    Private Sub cmb_concorrente_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_concorrente_1.SelectedIndexChanged

    End Sub

    Private Sub cmb_concorrente_2_LostFocus(sender As Object, e As EventArgs) Handles cmb_concorrente_2.LostFocus
        cmb_concorrente_2.Text = cmb_concorrente_2.Text.ToUpper()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from concorrente where concorrente = ?", cmb_concorrente_2.Text), , ADODB.CursorTypeEnum.adOpenDynamic,
                            ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount = 0 AndAlso cmb_concorrente_2.Text <> "" Then
            TB.Close()
            Criar_Comando("insert into concorrente(concorrente) values (?)", cmb_concorrente_2.Text).Execute()
            Carregar_Concorrente()
        Else
            TB.Close()
        End If

    End Sub

    Private Sub cmb_concorrente_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_concorrente_2.SelectedIndexChanged

    End Sub

    Private Sub cmb_concorrente_3_LostFocus(sender As Object, e As EventArgs) Handles cmb_concorrente_3.LostFocus
        cmb_concorrente_3.Text = cmb_concorrente_3.Text.ToUpper()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from concorrente where concorrente = ?", cmb_concorrente_3.Text), , ADODB.CursorTypeEnum.adOpenDynamic,
                            ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount = 0 AndAlso cmb_concorrente_3.Text <> "" Then
            TB.Close()
            Criar_Comando("insert into concorrente(concorrente) values (?)", cmb_concorrente_3.Text).Execute()
            Carregar_Concorrente()
        Else
            TB.Close()
        End If
    End Sub

    Private Sub cmb_concorrente_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_concorrente_3.SelectedIndexChanged

    End Sub

    Private Sub TXT_ID_ORCAMENTO_TextChanged(sender As Object, e As EventArgs) Handles TXT_ID_ORCAMENTO.TextChanged

    End Sub

    Private Sub CMB_STATUS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMB_STATUS.SelectedIndexChanged

    End Sub

    Private Sub txt_venda_relacionada_TextChanged(sender As Object, e As EventArgs) Handles txt_venda_relacionada.TextChanged

    End Sub

    Private Sub txt_venda_relacionada_LostFocus(sender As Object, e As EventArgs) Handles txt_venda_relacionada.LostFocus
        If txt_venda_relacionada.Text <> "" Then
            ' Pads to nine digits before the lookup, in the same way as the indicator sale id.
            txt_venda_relacionada.Text = txt_venda_relacionada.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_venda_relacionada.Text), , ADODB.CursorTypeEnum.adOpenDynamic,
                        ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                ' A related sale must belong to the customer in TXT_ID_CLIENTE. A sale of another
                ' customer, or an unknown id, clears the box and returns the focus.
                If TB.Fields("id_cliente").Value <> TXT_ID_CLIENTE.Text Then
                    TB.Close()
                    MsgBox("Esta venda não pertence ao mesmo cliente", MsgBoxStyle.Information, "Informação.")
                    txt_venda_relacionada.Text = ""
                    txt_venda_relacionada.Focus()
                Else
                    TB.Close()
                End If

            Else
                TB.Close()
                MsgBox("Registro de venda não encontrado", MsgBoxStyle.Information, "Informação.")
                txt_venda_relacionada.Text = ""
                txt_venda_relacionada.Focus()
            End If
        End If

    End Sub

    Private Sub cmb_emitir_boleto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_emitir_boleto.SelectedIndexChanged

    End Sub

    Private Sub Label70_Click(sender As Object, e As EventArgs) Handles Label70.Click

    End Sub

    Private Sub DBG_VENCIMENTOS_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBG_VENCIMENTOS.CellContentClick

    End Sub

    ''' <summary>
    ''' Unlike Button6, this only prompts when vNumero_Contrato is empty, so without a sale id it
    ''' reuses the contract number left by the previous print.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If TXT_ID_VENDA.Text <> "" Then
            vNumero_Contrato = TXT_ID_VENDA.Text.PadLeft(9, "0")

        Else
            If vNumero_Contrato = "" Then
                vNumero_Contrato = InputBox("Digite o numero do contrato a ser impresso.")
                vNumero_Contrato = vNumero_Contrato.PadLeft(9, "0")

            End If
        End If

        frm_rel_autorizacao_lepd.MdiParent = frm_menu
        frm_rel_autorizacao_lepd.Show()

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' ShowDialog blocks this form until the calculator closes, like the Button4 dialog,
        ' whereas the search and report forms above are opened with Show as MDI children.
        frm_pesq_calc_juros.ShowDialog()

    End Sub

End Class
