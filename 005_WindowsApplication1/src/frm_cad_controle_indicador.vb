' Maintains controle_indicador rows, which are credits tied to an indicator who is either a client
' or an architect, depending on chk_arquiteto. The checkbox decides which table fills the name
' list and which table a typed name is resolved against. The resolved id lands in
' txt_id_cliente_1, and saving requires it. Typing an existing id_interno loads that row; saving
' inserts when id_interno is blank and updates otherwise. Every query goes through Criar_Comando,
' and each handler opens and closes the TB recordset within itself.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_cad_controle_indicador

    Private Sub frm_cad_controle_indicador_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' F2 saves, F3 deletes, F5 clears and Esc closes, the same actions as the buttons at the
        ' end of the class.
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F5 Then
            Call limpar_form()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_controle_indicador_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and turned into Tab, so it moves focus to the next control, and that
        ' move is what fires the LostFocus lookups below.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_controle_indicador_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The status list is fixed to these three codes, and limpar_form picks "1" as the default.
        cmb_status.Items.AddRange(New Object() {"0", "1", "2"})
        Call Carregar_Nomes()
        Call limpar_form()
    End Sub

    ''' <summary>
    ''' Indicators are clients (tipo_indicador C) or architects (A), as frm_cad_vender writes them.
    ''' </summary>
    Private Sub Carregar_Nomes()
        ' Clearing first keeps a reload after the checkbox changes from mixing client and
        ' architect names.
        cmb_razao_social_1.Items.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If chk_arquiteto.Checked Then
            TB.Open("Select id_arquiteto as id, nome from arquiteto order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select id_cliente as id, razao_social as nome from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        Do While Not TB.EOF
            ' Only names go into the list; the matching id is looked up again by name when the
            ' combo loses focus.
            cmb_razao_social_1.Items.Add(TB.Fields("nome").Value)
            TB.MoveNext()
        Loop
        TB.Close()
    End Sub

    ''' <summary>
    ''' This also runs when txt_id_interno_LostFocus sets the box from a loaded row, so the list
    ''' matches that row's indicator type.
    ''' </summary>
    Private Sub chk_arquiteto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_arquiteto.CheckedChanged
        Call Carregar_Nomes()
    End Sub

    Private Sub limpar_form()
        txt_id_interno.Text = "" : txt_id_cliente_1.Text = "" : cmb_razao_social_1.Text = "" : txt_id_venda_1.Text = ""
        ' The amount boxes reset to a comma-decimal zero text, which CDbl in Rotina_Salvar reads
        ' back as 0 under a comma-decimal culture.
        dt_data_venda_1.Value = Now : txt_valor_bruto_venda.Text = "0,00" : txt_valor_credito.Text = "0,00" : cmb_status.Text = "1" : txt_observacao.Text = ""
    End Sub

    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            ' Every value is bound as text, in order, to the ? marks. A variable-length parameter
            ' needs a size above zero, so an empty string is given size 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub cmb_razao_social_1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmb_razao_social_1.LostFocus
        If cmb_razao_social_1.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            If chk_arquiteto.Checked Then
                TB.Open(Criar_Comando("Select id_arquiteto as id from arquiteto where nome = ?", cmb_razao_social_1.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                TB.Open(Criar_Comando("Select id_cliente as id from cliente where razao_social = ?", cmb_razao_social_1.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
            ' With duplicate names, the id of the first row returned is used. If nothing matches,
            ' the id box keeps whatever it held.
            If TB.RecordCount > 0 Then txt_id_cliente_1.Text = TB.Fields("id").Value
            TB.Close()
        End If
    End Sub

    Private Sub txt_id_interno_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_id_interno.LostFocus
        If txt_id_interno.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from controle_indicador where id_interno = ?", txt_id_interno.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The checkbox is set before the other fields, so any reload of the name list that
                ' it triggers happens before the name and id are filled in.
                chk_arquiteto.Checked = (TB.Fields("tipo_indicador").Value = "A")
                txt_id_cliente_1.Text = TB.Fields("id_cliente_1").Value
                cmb_razao_social_1.Text = TB.Fields("razao_social_1").Value
                ' Concatenating with "" turns a database null into an empty string; the fields
                ' read without it are expected to hold values.
                txt_id_venda_1.Text = "" & TB.Fields("id_venda_1").Value
                dt_data_venda_1.Value = TB.Fields("data_venda_1").Value
                ' For example, a stored 1500.5 shows as 1500,50 under a comma-decimal culture.
                txt_valor_bruto_venda.Text = Format(TB.Fields("valor_bruto_venda").Value, "##0.00")
                txt_valor_credito.Text = Format(TB.Fields("valor_credito").Value, "##0.00")
                cmb_status.Text = TB.Fields("status").Value
                txt_observacao.Text = "" & TB.Fields("observacao").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                ' Blanking the id means a later save inserts a new row instead of updating one.
                txt_id_interno.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' A credit entered by hand, outside a sale: no third-party credit and no points used yet.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_id_cliente_1.Text = "" Then
            MsgBox("Informe o indicador.", MsgBoxStyle.Critical, "Erro.")
            cmb_razao_social_1.Focus()
            Exit Sub
        End If
        Dim tipo As String = IIf(chk_arquiteto.Checked, "A", "C")
        ' The order of these values follows the ? marks in both statements below. Each amount is
        ' parsed by CDbl, turned back into text with the culture's separator, then given a dot, so
        ' "1234,5" becomes 1234.5 and then "1234.5".
        Dim valores As New List(Of String)(New String() {txt_id_cliente_1.Text, cmb_razao_social_1.Text, txt_id_venda_1.Text, Format(dt_data_venda_1.Value, "yyyy-MM-dd"), Replace(CDbl(txt_valor_bruto_venda.Text), ",", "."), Replace(CDbl(txt_valor_credito.Text), ",", "."), cmb_status.Text, txt_observacao.Text, tipo})
        If txt_id_interno.Text = "" Then
            ' New rows get zero for the third-party credit and points columns, which the update
            ' leaves untouched.
            sql = "insert into controle_indicador(id_cliente_1,razao_social_1,id_venda_1,data_venda_1,valor_bruto_venda,valor_credito,status,observacao,tipo_indicador,valor_credito_terceiro,pontos_utilizados) values (?, ?, ?, ?, ?, ?, ?, ?, ?, '0', '0')"
        Else
            sql = "update controle_indicador set id_cliente_1 = ?, razao_social_1 = ?, id_venda_1 = ?, data_venda_1 = ?, valor_bruto_venda = ?, valor_credito = ?, status = ?, observacao = ?, tipo_indicador = ? where id_interno = ?"
            ' The id is appended last so it binds to the ? in the where clause.
            valores.Add(txt_id_interno.Text)
        End If
        Criar_Comando(sql, valores.ToArray()).Execute()
        Call limpar_form()
    End Sub

    Private Sub Rotina_Excluir()
        If txt_id_interno.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")
            ' Only Yes deletes; No leaves the form as it is.
            If vPergunta = vbYes Then
                Criar_Comando("delete from controle_indicador where id_interno = ?", txt_id_interno.Text).Execute()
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

    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_limpar.Click
        Call limpar_form()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
