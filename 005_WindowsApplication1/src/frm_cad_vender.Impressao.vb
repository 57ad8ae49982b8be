' Opens report forms chosen by the vModelo_Venda setting, a receipt dialog and a carnê form, sends
' a typed email, imports prices from an XML file, and keeps the DBG_PRODUTOS grid's prices and
' commissions up to date. Database reads go through ADODB recordsets built by Criar_Comando with ?
' parameters, reusing the shared TBPesq and TB fields, and each lookup opens, reads and closes its
' recordset within one procedure. Imported cost and the seller, architect and company commission
' rates feed shared x-prefixed amounts. Grid edits, deletions and the two discount buttons all end
' in Recalcular_Grid_Produto, which rebuilds each row's amounts from its own cells. A user and
' password check reveals the apuração panel and grid columns 9 to 22, and
' Bloquear_Controles_Apuracao hides them again.
Imports ADODB

Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    Private Sub BT_IMPRIMIR_Click(sender As Object, e As EventArgs) Handles BT_IMPRIMIR.Click
        If TXT_ID_VENDA.Text <> "" Then
            ' The sale id is padded to 9 digits, so "123" becomes "000000123". vPesquisa0 is
            ' shared with the email handler.
            vPesquisa0 = TXT_ID_VENDA.Text.PadLeft(9, "0")

            ' Each model string opens its own report form as an MDI child of frm_menu. A model
            ' that matches none of the five strings opens nothing and shows no message.
            If vModelo_Venda = "MPlanej" Or vModelo_Venda = "MPlanejRS" Then
                frm_rel_cad_venda.MdiParent = frm_menu
                frm_rel_cad_venda.Show()
            Else
                If vModelo_Venda = "MPlanej1" Then
                    frm_rel_cad_venda1.MdiParent = frm_menu
                    frm_rel_cad_venda1.Show()
                Else
                    If vModelo_Venda = "MPlanejLg" Then
                        frm_rel_cad_venda_logo.MdiParent = frm_menu
                        frm_rel_cad_venda_logo.Show()
                    Else
                        If vModelo_Venda = "Comercial" Then
                            frm_rel_cad_venda_comercial.MdiParent = frm_menu
                            frm_rel_cad_venda_comercial.Show()
                        Else
                            If vModelo_Venda = "GranMarm" Then
                                frm_rel_cad_vendas_GranMarm.MdiParent = frm_menu
                                frm_rel_cad_vendas_GranMarm.Show()
                            End If
                        End If
                    End If
                End If
            End If
        Else
            MsgBox("Informe um código para pesquisa.", MsgBoxStyle.Information, "Informação.")
            TXT_ID_VENDA.Focus()
        End If
    End Sub

    Private Sub BT_RECIBO_Click(sender As Object, e As EventArgs) Handles BT_RECIBO.Click
        ' ShowDialog is modal, so this handler waits until the receipt form closes.
        frm_cad_recibo.ShowDialog()
    End Sub

    Private Sub BT_CARNE_Click(sender As Object, e As EventArgs) Handles BT_CARNE.Click
        If TXT_ID_VENDA.Text <> "" Then
            frm_rel_carne_mostra.MdiParent = frm_menu
            frm_rel_carne_mostra.Show()
        Else
            MsgBox("Escolha o título para gerar o carne.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub
    ''' <summary>
    ''' Resets the eight shared follow-up strings to empty so that no values carry over from a
    ''' previous record.
    ''' </summary>
    Private Sub Zerando_Dados_Acompanhamento()
        vEntrega_Inicial_str = ""
        vConferencia_Medida_str = ""
        vLiberacao_Financeira_str = ""
        vRevisao_Projeto_str = ""
        vImplantacao_Pedido_str = ""
        vChegada_Mercadoria_str = ""
        vProgramacao_Entrega_str = ""
        vProgramacao_Montagem_str = ""
    End Sub
    Private Sub BT_ENVIAR_EMAIL_Click(sender As Object, e As EventArgs) Handles BT_ENVIAR_EMAIL.Click
        ' This reuses vPesquisa0, so it replaces the padded sale id that the print handler stored
        ' there.
        vPesquisa0 = InputBox("Digite o texto do email.")

        If vPesquisa0 <> "" Then
            ' Consultar_Vendedor is called before any of the sender settings below are checked.
            Consultar_Vendedor()

            If TXT_EMAIL.Text <> "" Then
                If VE_MAIL_DE_ENVIO <> "" Then
                    If vSMTP_EMPRESA <> "" Then
                        If VSENHA_E_MAIL <> "" Then
                            If VPORTA <> "" Then
                                ' Each required setting is checked in turn, and the first empty
                                ' one stops the send with its own message. Both Using blocks
                                ' dispose the message and the client even if Send throws.
                                Using sendMail As New System.Net.Mail.MailMessage

                                    sendMail.Subject = "Prezado(a) cliente"


                                    sendMail.To.Add(TXT_EMAIL.Text)
                                    sendMail.From = New System.Net.Mail.MailAddress(VE_MAIL_DE_ENVIO)
                                    sendMail.Body = vPesquisa0

                                    Using smtp As New System.Net.Mail.SmtpClient(vSMTP_EMPRESA)

                                        smtp.Credentials = New System.Net.NetworkCredential(VE_MAIL_DE_ENVIO, VSENHA_E_MAIL)
                                        ' VPORTA is tested as text above, and VB converts it to
                                        ' the Integer that Port needs.
                                        smtp.Port = VPORTA
                                        smtp.Send(sendMail)
                                    End Using
                                End Using
                            Else
                                MsgBox("Informe a porta de saida do email em empresa.", MsgBoxStyle.Information, "Informação")
                            End If

                        Else
                            MsgBox("Informe a senha do email no cadastro do usuário.", MsgBoxStyle.Information, "informação.")
                        End If
                    Else
                        MsgBox("Informe o smtp do email no cadastro da empresa.", MsgBoxStyle.Information, "Informação.")
                    End If
                End If
            Else
                MsgBox("Informe o email para o qual será enviado o email.", MsgBoxStyle.Information, "Informação.")
            End If
        Else
            MsgBox("Informe o texto do email.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub
    Private Sub TXT_IMPORTAR_XML_Click(sender As Object, e As EventArgs) Handles TXT_IMPORTAR_XML.Click
        ' Resume Next stays active for the whole handler. A folder that fails to open does not
        ' stop the file dialog, and a failed statement further down is skipped rather than thrown.
        On Error Resume Next
        ' The attendance's folder is its id followed by the menu's company id, as Criar_Pasta
        ' makes it and the folder button opens it.
        System.Diagnostics.Process.Start("c:\RenvaVo\Clientes\" & Me.TXT_ID_ATENDIMENTO.Text & frm_menu.TXT_ID_EMPRESA.Text)

        Dim Arquivo As New OpenFileDialog
        Arquivo.Title = "Abrir como"
        Arquivo.FileName = "Nome do arquivo"
        Arquivo.Filter = "Arquivos textos (*.xml)|*.xml"
        Dim res As DialogResult
        res = Arquivo.ShowDialog()

        vArquivo = Arquivo.FileName

        Dim vValor As String = ""

        If res = DialogResult.OK AndAlso vArquivo <> "" Then

            ' Clears any error left by opening the folder, so the check after the two reads reacts
            ' only to failures in reading the XML.
            Err.Clear()
            ' Only the first TOTALPRICES element is used. Its first attribute is divided by 100,
            ' so "123456" becomes "1234.56".
            Dim Leitor As System.Xml.XmlReader = System.Xml.XmlReader.Create(vArquivo)

            While Leitor.Read
                If Leitor.NodeType = Xml.XmlNodeType.Element Then
                    If Leitor.Name = "TOTALPRICES" Then
                        vValor_Custo_Promob = Format(Leitor.GetAttribute(0) / 100, "#0.00")
                        Exit While
                    End If
                End If
            End While
            Leitor.Close()

            ' A second reader starts again from the top, so BUDGET is found whether it comes
            ' before or after TOTALPRICES.
            Dim Leitor1 As System.Xml.XmlReader = System.Xml.XmlReader.Create(vArquivo)

            While Leitor1.Read
                If Leitor1.NodeType = Xml.XmlNodeType.Element Then
                    If Leitor1.Name = "BUDGET" Then
                        ' BUDGET's first attribute also becomes a price by dividing it by 100. For
                        ' example, "250000" gives "2500.00".
                        TXT_VALOR_UNITARIO.Text = Format(Leitor1.GetAttribute(0) / 100, "#0.00")

                        Exit While
                    End If
                End If
            End While
            Leitor1.Close()
            ' Any error raised during either read shows a message and skips the pricing step. The
            ' values that were assigned before the error stay in place.
            If Err.Number <> 0 Then
                MsgBox("Não foi possível ler o arquivo XML.", MsgBoxStyle.Information, "Informação.")
                Exit Sub
            End If
            ' At this point TXT_VALOR_UNITARIO already holds the BUDGET price, and the calculation
            ' below reads it from there.
            Carregar_Variaveis_Para_Preco()
            TXT_VALOR_UNITARIO.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Runs only when an imported cost exists (vValor_Custo_Promob &gt; 0). Otherwise every x
    ''' amount keeps its earlier value. ICMS, freight and other charges are percentages of the cost,
    ''' while commissions are percentages of the price in TXT_VALOR_UNITARIO. For example, a cost of
    ''' 1000 with an ICMS rate of 12 gives 120, and a price of 1500 with a seller rate of 3 gives
    ''' 45.
    ''' </summary>
    Private Sub Carregar_Variaveis_Para_Preco()

        If vValor_Custo_Promob > 0 Then
            ' Rates are loaded first so that the percentages below use current database values.
            Carregar_Dados_Comissao()

            xValor_ICMS = vValor_Custo_Promob * (xAliquota_ICMS / 100)
            xValor_Frete = vValor_Custo_Promob * (xFrete / 100)
            xValor_Outros = vValor_Custo_Promob * (xOutros / 100)

            vNovo_Valor_Total = TXT_VALOR_UNITARIO.Text

            xValor_Vendedor = vNovo_Valor_Total * (xComissao_Vendedor / 100)
            xValor_Indicador = vNovo_Valor_Total * (xComissao_Indicador / 100)
            xValor_Montador = vNovo_Valor_Total * (xComissao_Montador / 100)

        End If
    End Sub
    ''' <summary>
    ''' Works like Carregar_Variaveis_Para_Preco, but also writes the price back to the box with the
    ''' "##0.00" format, so "1234.5" becomes "1234.50".
    ''' </summary>
    Private Sub Carregar_Variaveis_Para_Preco_Definido()

        If vValor_Custo_Promob > 0 Then
            Carregar_Dados_Comissao()

            xValor_ICMS = vValor_Custo_Promob * (xAliquota_ICMS / 100)
            xValor_Frete = vValor_Custo_Promob * (xFrete / 100)
            xValor_Outros = vValor_Custo_Promob * (xOutros / 100)

            vNovo_Valor_Total = vValor_Custo_Promob + xValor_ICMS + xValor_Frete + xValor_Outros
            vNovo_Valor_Total = TXT_VALOR_UNITARIO.Text

            xValor_Vendedor = vNovo_Valor_Total * (xComissao_Vendedor / 100)
            xValor_Indicador = vNovo_Valor_Total * (xComissao_Indicador / 100)
            xValor_Montador = vNovo_Valor_Total * (xComissao_Montador / 100)
            TXT_VALOR_UNITARIO.Text = Format(vNovo_Valor_Total, "##0.00")

        End If
    End Sub
    ''' <summary>
    ''' Loads up to three rates into shared fields. Each lookup runs only when its id box is not
    ''' empty. When no record matches, the field keeps its earlier value.
    ''' </summary>
    Private Sub Carregar_Dados_Comissao()

        If TXT_ID_VENDEDOR.Text <> "" Then
            TBPesq = New Recordset
            TBPesq.CursorLocation = CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from usuario where id_usuario = ?", TXT_ID_VENDEDOR.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                xComissao_Vendedor = TBPesq("comissao").Value
            End If
            TBPesq.Close()

        End If
        If TXT_ID_ARQUITETO.Text <> "" Then
            TBPesq = New Recordset
            TBPesq.CursorLocation = CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from arquiteto where id_arquiteto = ?", TXT_ID_ARQUITETO.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                xComissao_Indicador = TBPesq("comissao").Value
            End If
            TBPesq.Close()
        End If

        If frm_menu.TXT_ID_EMPRESA.Text <> "" Then
            ' From here to the end of the procedure, a failing statement is skipped. A bad company
            ' read therefore leaves xComissao_Montador and xImposto unchanged.
            On Error Resume Next
            TBPesq = New Recordset
            TBPesq.CursorLocation = CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                xComissao_Montador = TBPesq("comissao_montador").Value
                xImposto = TBPesq("imposto_acumulado").Value
            End If
            TBPesq.Close()
        End If
    End Sub
    ''' <summary>
    ''' Pads the budget id to 9 digits, the same way as the sale id. It then looks for that budget
    ''' within the current company, and saving is enabled only when a record is found.
    ''' </summary>
    Private Sub TXT_ID_ORCAMENTO_LostFocus(sender As Object, e As EventArgs) Handles TXT_ID_ORCAMENTO.LostFocus
        If TXT_ID_ORCAMENTO.Text <> "" Then
            TXT_ID_ORCAMENTO.Text = TXT_ID_ORCAMENTO.Text.PadLeft(9, "0")
            TBPesq = New Recordset
            TBPesq.CursorLocation = CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from venda_a where " & _
                            " id_orcamento = ? and id_empresa = ?", TXT_ID_ORCAMENTO.Text, frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount = 0 Then
                MsgBox("Registro de orçamento não encontrado.", MsgBoxStyle.Information, "Informação.")
            Else
                Atualizar_Form_Venda()
                BT_SALVAR.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The user's password and access flag come from the usuario row. Only when Senha_Confere
    ''' accepts the password and acesso_apura_venda is "Sim" are the panel and columns 9 to 22
    ''' shown.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles bt_libera_apuracao.Click
        If txt_libera_usuario.Text <> "" Then
            If txt_libera_senha.Text <> "" Then
                TB = New Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando("Select * from usuario where id_usuario = ?", txt_libera_usuario.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()

                    If Senha_Confere(txt_libera_senha.Text, TB.Fields("senha").Value) Then
                        If TB.Fields("acesso_apura_venda").Value = "Sim" Then
                            Painel_apuracao.Visible = True

                            DBG_PRODUTOS.Columns(9).Visible = True
                            DBG_PRODUTOS.Columns(10).Visible = True
                            DBG_PRODUTOS.Columns(11).Visible = True
                            DBG_PRODUTOS.Columns(12).Visible = True
                            DBG_PRODUTOS.Columns(13).Visible = True
                            DBG_PRODUTOS.Columns(14).Visible = True
                            DBG_PRODUTOS.Columns(15).Visible = True
                            DBG_PRODUTOS.Columns(16).Visible = True
                            DBG_PRODUTOS.Columns(17).Visible = True
                            DBG_PRODUTOS.Columns(18).Visible = True
                            DBG_PRODUTOS.Columns(19).Visible = True
                            DBG_PRODUTOS.Columns(20).Visible = True
                            DBG_PRODUTOS.Columns(21).Visible = True
                            DBG_PRODUTOS.Columns(22).Visible = True

                            ' Columns 0, 2 and 7, and every column from 9 to 22, become read-only,
                            ' so the revealed values can be seen but not typed over.
                            DBG_PRODUTOS.Columns(0).ReadOnly = True
                            DBG_PRODUTOS.Columns(2).ReadOnly = True
                            DBG_PRODUTOS.Columns(7).ReadOnly = True
                            DBG_PRODUTOS.Columns(9).ReadOnly = True
                            DBG_PRODUTOS.Columns(10).ReadOnly = True
                            DBG_PRODUTOS.Columns(11).ReadOnly = True
                            DBG_PRODUTOS.Columns(12).ReadOnly = True
                            DBG_PRODUTOS.Columns(13).ReadOnly = True
                            DBG_PRODUTOS.Columns(14).ReadOnly = True
                            DBG_PRODUTOS.Columns(15).ReadOnly = True
                            DBG_PRODUTOS.Columns(16).ReadOnly = True
                            DBG_PRODUTOS.Columns(17).ReadOnly = True
                            DBG_PRODUTOS.Columns(18).ReadOnly = True
                            DBG_PRODUTOS.Columns(19).ReadOnly = True
                            DBG_PRODUTOS.Columns(20).ReadOnly = True
                            DBG_PRODUTOS.Columns(21).ReadOnly = True
                            DBG_PRODUTOS.Columns(22).ReadOnly = True
                        Else
                            MsgBox("Sem permissão para acessar apura venda.", MsgBoxStyle.Information, "Informação.")
                        End If
                    End If
                Else
                    MsgBox("Registro não encontrador.", MsgBoxStyle.Information, "Informação.")
                End If
                ' TB is closed on every path where it was opened, including a failed password
                ' check.
                TB.Close()
            Else
                MsgBox("Senha não informada.", MsgBoxStyle.Information, "Informação.")
                txt_libera_senha.Focus()
            End If
        Else
            MsgBox("Usuário não informado.", MsgBoxStyle.Information, "Informação.")
            txt_libera_usuario.Focus()
        End If
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        Bloquear_Controles_Apuracao()
    End Sub
    ''' <summary>
    ''' Reverses the reveal step by hiding the panel and columns 9 to 22 and clearing the
    ''' credentials. The read-only flags stay as they were.
    ''' </summary>
    Private Sub Bloquear_Controles_Apuracao()
        Painel_apuracao.Visible = False

        DBG_PRODUTOS.Columns(9).Visible = False
        DBG_PRODUTOS.Columns(10).Visible = False
        DBG_PRODUTOS.Columns(11).Visible = False
        DBG_PRODUTOS.Columns(12).Visible = False
        DBG_PRODUTOS.Columns(13).Visible = False
        DBG_PRODUTOS.Columns(14).Visible = False
        DBG_PRODUTOS.Columns(15).Visible = False
        DBG_PRODUTOS.Columns(16).Visible = False
        DBG_PRODUTOS.Columns(17).Visible = False
        DBG_PRODUTOS.Columns(18).Visible = False
        DBG_PRODUTOS.Columns(19).Visible = False
        DBG_PRODUTOS.Columns(20).Visible = False
        DBG_PRODUTOS.Columns(21).Visible = False
        DBG_PRODUTOS.Columns(22).Visible = False

        txt_libera_usuario.Text = ""
        txt_libera_senha.Text = ""
    End Sub

    Private Sub BT_DESCONTO_Click(sender As Object, e As EventArgs) Handles BT_DESCONTO.Click
        ' The text is checked to be numeric before it is compared with a number. An empty box
        ' does nothing.
        If IsNumeric(TXT_DESCONTO_GERAL_1.Text) AndAlso CDbl(TXT_DESCONTO_GERAL_1.Text) > 0 Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' The requested discount is checked against the company's maior_desconto. For example,
            ' with a limit of 15, a discount of 20 is refused and a discount of 10 is applied.
            TB.Open(Criar_Comando("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                If CDbl(TXT_DESCONTO_GERAL_1.Text) > TB.Fields("maior_desconto").Value Then
                    MsgBox("Desconto não permitido", MsgBoxStyle.Information, "Informação.")
                Else
                    ' Every row gets the same discount text, and the recalculation below then
                    ' prices each row from it.
                    For I = 0 To DBG_PRODUTOS.RowCount - 1
                        DBG_PRODUTOS.Rows(I).Cells("desconto").Value = TXT_DESCONTO_GERAL_1.Text
                    Next
                    Recalcular_Grid_Produto()
                End If
            End If
            ' When the company has no record, the discount is neither applied nor refused, and the
            ' recordset is still closed.
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' For each row, a positive desconto rebuilds valor_unitario from vlr_venda_ajuda, and then
    ''' valor_total and the three commission amounts are derived from it. For example, 200 at 10%
    ''' gives 180, then a quantity of 2 gives 360.00, and a perc_vendedor of 5 gives 18.00.
    ''' </summary>
    Private Sub Recalcular_Grid_Produto()
        Carregar_Dados_Comissao()

        For I = 0 To DBG_PRODUTOS.RowCount - 1
            ' With no positive discount, the row's current valor_unitario is kept and only the
            ' totals are recomputed.
            If DBG_PRODUTOS.Rows(I).Cells("desconto").Value > 0 Then
                vSoma1 = 0
                vSoma2 = 0
                vSoma1 = DBG_PRODUTOS.Rows(I).Cells("vlr_venda_ajuda").Value
                vSoma2 = DBG_PRODUTOS.Rows(I).Cells("desconto").Value

                DBG_PRODUTOS.Rows(I).Cells("valor_unitario").Value = vSoma1 * (1 - vSoma2 / 100)
                DBG_PRODUTOS.Rows(I).Cells("valor_total").Value = Format(CDbl(DBG_PRODUTOS.Rows(I).Cells("valor_unitario").Value) * CDbl(DBG_PRODUTOS.Rows(I).Cells("quantidade").Value), "#0.00")

            Else
                DBG_PRODUTOS.Rows(I).Cells("valor_total").Value = Format(CDbl(DBG_PRODUTOS.Rows(I).Cells("valor_unitario").Value) * CDbl(DBG_PRODUTOS.Rows(I).Cells("quantidade").Value), "#0.00")

            End If
            ' Commission amounts use the row's own perc_ cells, not the rates that
            ' Carregar_Dados_Comissao loads.
            DBG_PRODUTOS.Rows(I).Cells("vlr_vendedor").Value = Format(CDbl(DBG_PRODUTOS.Rows(I).Cells("valor_total").Value) * (CDbl(DBG_PRODUTOS.Rows(I).Cells("perc_vendedor").Value) / 100), "#0.00")
            DBG_PRODUTOS.Rows(I).Cells("vlr_indicador").Value = Format(CDbl(DBG_PRODUTOS.Rows(I).Cells("valor_total").Value) * (CDbl(DBG_PRODUTOS.Rows(I).Cells("perc_indicador").Value) / 100), "#0.00")
            DBG_PRODUTOS.Rows(I).Cells("vlr_montador").Value = Format(CDbl(DBG_PRODUTOS.Rows(I).Cells("valor_total").Value) * (CDbl(DBG_PRODUTOS.Rows(I).Cells("perc_montador").Value) / 100), "#0.00")
            ' Somar_Valor_Venda runs once for each row, inside the loop, after that row is
            ' updated.
            Somar_Valor_Venda()
        Next

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Recalcular_Grid_Produto()
    End Sub

    ''' <summary>
    ''' Entering any cell recalculates the whole grid, so totals follow edits as soon as focus
    ''' moves.
    ''' </summary>
    Private Sub DBG_PRODUTOS_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DBG_PRODUTOS.CellEnter
        Recalcular_Grid_Produto()
    End Sub

    ''' <summary>
    ''' After a row is deleted, the recalculation refreshes the remaining rows and the sale sum.
    ''' </summary>
    Private Sub DBG_PRODUTOS_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DBG_PRODUTOS.UserDeletedRow
        Recalcular_Grid_Produto()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' No maior_desconto lookup is made on this path. An empty box does nothing in this
        ' comparison.
        If IsNumeric(txt_desconto_gerente.Text) AndAlso CDbl(txt_desconto_gerente.Text) > 0 Then

            ' Every row gets the manager's discount text before the grid is recalculated.
            For I = 0 To DBG_PRODUTOS.RowCount - 1
                DBG_PRODUTOS.Rows(I).Cells("desconto").Value = txt_desconto_gerente.Text
            Next
            Recalcular_Grid_Produto()
        End If
    End Sub
End Class
