' Maintains carrier records in the transportadora table. A six-digit code drives everything:
' leaving the code box loads the matching row into the form through Atualizar_Form. Saving picks
' insert or update by whether that code already exists, giving a blank code the next free number
' first. Function keys mirror the buttons: F2 saves, F3 deletes, F4 searches, F5 clears and Escape
' closes. The search form opens as an MDI child of frm_menu, and TB, sql, vPergunta and Conexao
' are shared objects reused by each routine.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_cad_transportadora

    Private Sub frm_cad_transportadora_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            ' The search form is placed inside frm_menu as an MDI child rather than as a separate
            ' window.
            frm_pesq_transp.MdiParent = frm_menu
            frm_pesq_transp.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter becomes Tab, so pressing Enter in the code box moves on and triggers its lookup.
    ''' </summary>
    Private Sub frm_cad_transportadora_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_transportadora_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call limpar_form()
        txt_codigo.Focus()
    End Sub

    ''' <summary>
    ''' Resets every box, the code included, so the next save counts as a new carrier.
    ''' </summary>
    Private Sub limpar_form()
        txt_codigo.Text = "" : txt_razao_social.Text = "" : txt_cnpj.Text = "" : txt_inscricao.Text = ""
        txt_endereco.Text = "" : txt_bairro.Text = "" : txt_cidade.Text = "" : txt_uf.Text = ""
        txt_telefone.Text = "" : txt_placa_veiculo.Text = ""
    End Sub

    ''' <summary>
    ''' Each value becomes a positional adVarChar parameter for the "?" marks, in order. The size is
    ''' at least 1, so empty boxes still bind.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Copies the current TB row into the boxes, so TB must be open and positioned on a row. Under
    ''' On Error Resume Next, a field whose read or assignment raises an error leaves that box with
    ''' its old text, and the following fields are still copied.
    ''' </summary>
    Private Sub Atualizar_Form()
        On Error Resume Next
        txt_razao_social.Text = TB.Fields("razao_social_transportadora").Value
        txt_cnpj.Text = TB.Fields("cnpj_transportadora").Value
        txt_inscricao.Text = TB.Fields("inscricao_transportadora").Value
        txt_endereco.Text = TB.Fields("endereco_transportadora").Value
        txt_bairro.Text = TB.Fields("bairro_transportadora").Value
        txt_cidade.Text = TB.Fields("cidade_transportadora").Value
        txt_uf.Text = TB.Fields("uf_transportadora").Value
        txt_telefone.Text = TB.Fields("telefone_01_transportadora").Value
        txt_placa_veiculo.Text = TB.Fields("placa_veiculo").Value
    End Sub

    ''' <summary>
    ''' frm_pesq_transp writes the picked code here and gives this box the focus; leaving it loads
    ''' the carrier.
    ''' </summary>
    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_codigo.LostFocus
        If txt_codigo.Text <> "" Then
            ' "42" becomes "000042", the same shape Rotina_Salvar generates.
            txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from transportadora where id_transportadora = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When no carrier has the code, the other boxes keep what they held, and a later save
            ' stores that text under the typed code.
            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub Rotina_Salvar()
        ' The corporate name is the only required field; the other boxes may be empty.
        If txt_razao_social.Text = "" Then
            MsgBox("Informe a razão social da transportadora.", MsgBoxStyle.Critical, "Erro.")
            txt_razao_social.Focus()
            Exit Sub
        End If
        ' An empty code means a new carrier: it takes the highest code plus one.
        If txt_codigo.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from transportadora order by id_transportadora", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The set is ordered by code, so the last row holds the highest one.
                TB.MoveLast()
                ' With the highest code "000041", adding 1 gives 42, which is written back as
                ' "000042".
                txt_codigo.Text = CStr(TB.Fields("id_transportadora").Value + 1).PadLeft(6, "0")
            Else
                txt_codigo.Text = "000001"
            End If
            TB.Close()
        End If
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from transportadora where id_transportadora = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The code, typed or generated, decides: an absent code means insert, a present one means
        ' update.
        If TB.RecordCount = 0 Then
            sql = "insert into transportadora(razao_social_transportadora,cnpj_transportadora,inscricao_transportadora,endereco_transportadora,bairro_transportadora,cidade_transportadora,uf_transportadora,telefone_01_transportadora,placa_veiculo,id_transportadora) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Else
            sql = "update transportadora set razao_social_transportadora = ?, cnpj_transportadora = ?, inscricao_transportadora = ?, endereco_transportadora = ?, bairro_transportadora = ?, cidade_transportadora = ?, uf_transportadora = ?, telefone_01_transportadora = ?, placa_veiculo = ? where id_transportadora = ?"
        End If
        TB.Close()
        ' Both statements put id_transportadora last: it is the final insert column and the
        ' update's where value. One parameter list therefore fits either statement.
        Criar_Comando(sql, txt_razao_social.Text, txt_cnpj.Text, txt_inscricao.Text, txt_endereco.Text, txt_bairro.Text, txt_cidade.Text, txt_uf.Text, txt_telefone.Text, txt_placa_veiculo.Text, txt_codigo.Text).Execute()
        ' Clearing afterwards, code included, means the next save starts a new carrier unless a
        ' code is typed or loaded.
        Call limpar_form()
        txt_codigo.Focus()
    End Sub

    Private Sub Rotina_Excluir()
        If txt_codigo.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")
            If vPergunta = vbYes Then
                ' The row is chosen by the code in the box alone; the other boxes play no part.
                Criar_Comando("delete from transportadora where id_transportadora = ?", txt_codigo.Text).Execute()
                Call limpar_form()
                txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

    ''' <summary>
    ''' Unlike limpar_form, this also puts the cursor back on the code box.
    ''' </summary>
    Private Sub Rotina_Limpar()
        Call limpar_form()
        txt_codigo.Focus()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_pesquisar.Click
        ' Same as F4.
        frm_pesq_transp.MdiParent = frm_menu
        frm_pesq_transp.Show()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
