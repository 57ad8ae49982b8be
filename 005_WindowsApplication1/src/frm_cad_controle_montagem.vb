' Records assembly jobs (montagem) for a sale line and an assembly team. Entering a sale id puts
' the customer name into lbl_cliente and keeps the customer id and delivery address in two hidden
' fields. Entering an item fills the description and values from that sale line. An existing job
' is loaded through Rotina_Pesquisa_Montagem, which expects vPesquisa0 to be set by
' frm_pesq_montagem. Saving needs a found sale and a team; a new job draws its number from the
' company's counter, while an edit keeps its number.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_cad_controle_montagem

    Private Sub frm_cad_controle_montagem_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            ' F4 opens the same search as bt_pesquisar, inside frm_menu.
            frm_pesq_montagem.MdiParent = frm_menu
            frm_pesq_montagem.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call limpar_form()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_controle_montagem_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_controle_montagem_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Distinct keeps each team listed once, however many rows equipe_montagem has for it.
        TB.Open("Select distinct id_equipe from equipe_montagem order by id_equipe", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            cmb_equipe.Items.Add(TB.Fields("id_equipe").Value)
            TB.MoveNext()
        Loop
        TB.Close()
        ' Clearing after the list is filled leaves no team chosen, so Rotina_Salvar asks for one.
        Call limpar_form()
    End Sub

    Private Sub limpar_form()
        txt_id_interno.Text = "" : txt_id_montagem.Text = "" : txt_id_venda.Text = "" : lbl_cliente.Text = "" : txt_item.Text = ""
        txt_ambiente.Text = "" : cmb_equipe.Text = "" : dt_data_emissao.Value = Now : txt_valor_bruto.Text = "0,00" : txt_valor_liquido.Text = "0,00"
        ' These hidden values must be cleared along with the boxes, or a new job would carry the
        ' last sale's customer and address.
        vId_Cliente = "" : vEndereco_Entrega = ""
    End Sub

    ''' <summary>
    ''' These hold the customer id and delivery address of the loaded sale. The sale lookup or
    ''' Rotina_Pesquisa_Montagem sets them, and Rotina_Salvar writes them.
    ''' </summary>
    Private vId_Cliente As String = "", vEndereco_Entrega As String = ""

    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            ' Values bind as text, in order, to the ? marks. An empty string gets size 1 because a
            ' variable-length parameter needs a size above zero.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' frm_cad_vendas_pesq writes the picked sale here (vNome_Formulario names this form).
    ''' </summary>
    Private Sub txt_id_venda_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            ' Sale ids are matched as nine-digit text, so "123" is looked up as "000000123".
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                lbl_cliente.Text = TB.Fields("razao_social").Value
                vId_Cliente = TB.Fields("id_cliente").Value
                vEndereco_Entrega = "" & TB.Fields("endereco_entrega").Value
            Else
                ' On a miss only the label is blanked. The hidden customer and address keep their
                ' earlier values, and the blank label blocks saving.
                lbl_cliente.Text = ""
                MsgBox("Venda não encontrada.", MsgBoxStyle.Information, "Informação.")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' The item is the sale line (venda_b.id_interno); its values come from the sale.
    ''' </summary>
    Private Sub txt_item_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_item.LostFocus
        ' Non-numeric item text skips the lookup and leaves the description and values as they
        ' were.
        If txt_item.Text <> "" And IsNumeric(txt_item.Text) Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_b where id_interno = ?", txt_item.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_ambiente.Text = TB.Fields("descricao_produto").Value
                txt_valor_bruto.Text = Format(TB.Fields("valor_total").Value, "##0.00")
                ' The net value may be null; Val of the resulting empty text gives 0, shown as
                ' 0,00.
                txt_valor_liquido.Text = Format(Val("" & TB.Fields("valor_deflacionado").Value), "##0.00")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads the assembly whose id_interno frm_pesq_montagem left in vPesquisa0.
    ''' </summary>
    Public Sub Rotina_Pesquisa_Montagem()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Nothing is cleared first, so if no row matches, the form keeps what it showed.
        TB.Open(Criar_Comando("Select * from montagem where id_interno = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' Filling txt_id_interno makes the next save an update of this row.
            txt_id_interno.Text = TB.Fields("id_interno").Value
            txt_id_montagem.Text = TB.Fields("id_montagem").Value
            txt_id_venda.Text = TB.Fields("id_venda").Value
            lbl_cliente.Text = TB.Fields("nome_cliente").Value
            vId_Cliente = TB.Fields("id_cliente").Value
            vEndereco_Entrega = "" & TB.Fields("endereco_entrega").Value
            txt_item.Text = "" & TB.Fields("item").Value
            txt_ambiente.Text = "" & TB.Fields("ambiente").Value
            cmb_equipe.Text = "" & TB.Fields("id_equipe").Value
            dt_data_emissao.Value = TB.Fields("data_emissao").Value
            txt_valor_bruto.Text = Format(TB.Fields("valor_bruto").Value, "##0.00")
            txt_valor_liquido.Text = Format(TB.Fields("valor_liquido").Value, "##0.00")
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' A new assembly takes its number from empresa.prox_montagem.
    ''' </summary>
    Private Sub Rotina_Salvar()
        ' Only a found sale or a loaded job fills lbl_cliente, so this checks that a sale was
        ' resolved.
        If lbl_cliente.Text = "" Then
            MsgBox("Informe a venda.", MsgBoxStyle.Critical, "Erro.")
            txt_id_venda.Focus()
            Exit Sub
        End If
        If cmb_equipe.Text = "" Then
            MsgBox("Informe a equipe de montagem.", MsgBoxStyle.Critical, "Erro.")
            cmb_equipe.Focus()
            Exit Sub
        End If
        If txt_id_interno.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' An empty or null counter leaves the box blank, and the next line then starts
            ' numbering at 1.
            If TB.RecordCount > 0 Then txt_id_montagem.Text = "" & TB.Fields("prox_montagem").Value
            TB.Close()
            If txt_id_montagem.Text = "" Then txt_id_montagem.Text = "1"
            ' The counter is advanced before the insert. For example, prox_montagem 41 gives this
            ' job number 41, stored as "000000041", and leaves 42 for the next job. CInt throws if
            ' the counter text is not a whole number.
            Criar_Comando("update empresa set prox_montagem = ? where id_empresa = ?", CStr(CInt(txt_id_montagem.Text) + 1), frm_menu.TXT_ID_EMPRESA.Text).Execute()
            txt_id_montagem.Text = txt_id_montagem.Text.PadLeft(9, "0")
            ' New jobs start with pago_comissao 'Nao' and are tagged with the company from
            ' frm_menu; the update below changes neither of these columns nor id_montagem.
            sql = "insert into montagem(id_venda,id_cliente,nome_cliente,endereco_entrega,item,ambiente,id_equipe,data_emissao,valor_bruto,valor_liquido,pago_comissao,id_empresa,id_montagem) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, 'Nao', ?, ?)"
            ' Amounts go through CDbl and back to text with a dot, so "250,75" becomes "250.75".
            Criar_Comando(sql, txt_id_venda.Text, vId_Cliente, lbl_cliente.Text, vEndereco_Entrega, txt_item.Text, txt_ambiente.Text, cmb_equipe.Text, Format(dt_data_emissao.Value, "yyyy-MM-dd"), Replace(CDbl(txt_valor_bruto.Text), ",", "."), Replace(CDbl(txt_valor_liquido.Text), ",", "."), frm_menu.TXT_ID_EMPRESA.Text, txt_id_montagem.Text).Execute()
        Else
            sql = "update montagem set id_venda = ?, id_cliente = ?, nome_cliente = ?, endereco_entrega = ?, item = ?, ambiente = ?, id_equipe = ?, data_emissao = ?, valor_bruto = ?, valor_liquido = ? where id_interno = ?"
            Criar_Comando(sql, txt_id_venda.Text, vId_Cliente, lbl_cliente.Text, vEndereco_Entrega, txt_item.Text, txt_ambiente.Text, cmb_equipe.Text, Format(dt_data_emissao.Value, "yyyy-MM-dd"), Replace(CDbl(txt_valor_bruto.Text), ",", "."), Replace(CDbl(txt_valor_liquido.Text), ",", "."), txt_id_interno.Text).Execute()
        End If
        Call limpar_form()
        ' Focus returns to the sale box, ready for the next job.
        txt_id_venda.Focus()
    End Sub

    Private Sub Rotina_Excluir()
        If txt_id_interno.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")
            If vPergunta = vbYes Then
                Criar_Comando("delete from montagem where id_interno = ?", txt_id_interno.Text).Execute()
                Call limpar_form()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_pesquisar.Click
        frm_pesq_montagem.MdiParent = frm_menu
        frm_pesq_montagem.Show()
    End Sub

    Private Sub bt_pesquisar_venda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_pesquisar_venda.Click
        ' Setting this name tells the sales search which form should receive the chosen sale.
        vNome_Formulario = "frm_cad_controle_montagem"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_limpar.Click
        Call limpar_form()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
