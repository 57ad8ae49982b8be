' Maintains supplier records in the fornecedor table through a keyboard-driven form: F2 or Salvar
' saves, F3 or Excluir deletes, F4 or Pesquisar opens the supplier search, F5 or Limpar clears,
' and Escape closes. Leaving the code box looks the supplier up and fills the other boxes. Saving
' looks the code up again to choose between insert and update. Every statement is built by
' Criar_Comando with positional parameters, and lookups go through the shared recordset TB, which
' each routine opens and closes itself.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_cad_forn

    Private Sub frm_cad_forn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_forn.MdiParent = frm_menu
            frm_pesq_forn.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced with Tab, so pressing Enter walks through the fields in tab
    ''' order.
    ''' </summary>
    Private Sub frm_cad_forn_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_forn_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call limpar_form()
        txt_codigo.Focus()
    End Sub

    Private Sub limpar_form()
        txt_codigo.Text = "" : txt_razao_social.Text = "" : txt_nome_fantasia.Text = "" : txt_cnpj.Text = ""
        txt_endereco.Text = "" : txt_bairro.Text = "" : txt_cidade.Text = "" : txt_telefone_01.Text = ""
        txt_telefone_02.Text = "" : txt_vendedor.Text = "" : txt_telefone_vendedor.Text = ""
    End Sub

    ''' <summary>
    ''' Builds a command on the shared connection and binds the values, in the order given, to the ?
    ''' placeholders in texto, all sent as text. Each size is the text length but at least 1, so an
    ''' empty box still gets a valid parameter: "" gets size 1 and "ACME" gets size 4.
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

    Private Sub Atualizar_Form()
        ' Any field that cannot be assigned is skipped and its box keeps its previous text, while
        ' the remaining fields are still copied.
        On Error Resume Next
        txt_razao_social.Text = TB.Fields("razao_social").Value
        txt_nome_fantasia.Text = TB.Fields("nome_fantasia").Value
        txt_cnpj.Text = TB.Fields("cnpj").Value
        txt_endereco.Text = TB.Fields("endereco").Value
        txt_bairro.Text = TB.Fields("bairro").Value
        txt_cidade.Text = TB.Fields("cidade").Value
        txt_telefone_01.Text = TB.Fields("telefone_01").Value
        txt_telefone_02.Text = TB.Fields("telefone_02").Value
        txt_vendedor.Text = TB.Fields("vendedor").Value
        txt_telefone_vendedor.Text = TB.Fields("telefone_vendedor").Value
    End Sub

    ''' <summary>
    ''' frm_pesq_forn writes the picked code here and gives this box the focus; leaving it loads
    ''' the supplier.
    ''' </summary>
    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_codigo.LostFocus
        If txt_codigo.Text <> "" Then
            ' Codes are compared six digits wide, so "42" is searched as "000042". The padded text
            ' stays in the box and is what a later save uses.
            txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from fornecedor where id_fornecedor = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' With no match the other boxes keep what they held, so a save then inserts a new
            ' supplier under this code with that text.
            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub Rotina_Salvar()
        If txt_razao_social.Text = "" Then
            MsgBox("Informe a razão social do fornecedor.", MsgBoxStyle.Critical, "Erro.")
            txt_razao_social.Focus()
            Exit Sub
        End If
        ' An empty code means a new supplier: it takes the highest code plus one.
        If txt_codigo.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from fornecedor order by id_fornecedor", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Rows come ordered by code, so the last row holds the highest one: 000041 gives
                ' 42, padded to "000042". An empty table starts at "000001".
                TB.MoveLast()
                txt_codigo.Text = CStr(TB.Fields("id_fornecedor").Value + 1).PadLeft(6, "0")
            Else
                txt_codigo.Text = "000001"
            End If
            TB.Close()
        End If
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The code is looked up again here to choose the statement, so a typed code with no row is
        ' inserted and an existing one is updated.
        TB.Open(Criar_Comando("Select * from fornecedor where id_fornecedor = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount = 0 Then
            ' Both statements list id_fornecedor last, so the same argument order in the call
            ' below fills either one.
            sql = "insert into fornecedor(razao_social,nome_fantasia,cnpj,endereco,bairro,cidade,telefone_01,telefone_02,vendedor,telefone_vendedor,id_fornecedor) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Else
            sql = "update fornecedor set razao_social = ?, nome_fantasia = ?, cnpj = ?, endereco = ?, bairro = ?, cidade = ?, telefone_01 = ?, telefone_02 = ?, vendedor = ?, telefone_vendedor = ? where id_fornecedor = ?"
        End If
        TB.Close()
        Criar_Comando(sql, txt_razao_social.Text, txt_nome_fantasia.Text, txt_cnpj.Text, txt_endereco.Text, txt_bairro.Text, txt_cidade.Text, txt_telefone_01.Text, txt_telefone_02.Text, txt_vendedor.Text, txt_telefone_vendedor.Text, txt_codigo.Text).Execute()
        Call limpar_form()
        txt_codigo.Focus()
    End Sub

    Private Sub Rotina_Excluir()
        ' Only a non-empty code is required. After confirmation the delete runs even if no row has
        ' that code, and it then removes nothing.
        If txt_codigo.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")
            If vPergunta = vbYes Then
                Criar_Comando("delete from fornecedor where id_fornecedor = ?", txt_codigo.Text).Execute()
                Call limpar_form()
                txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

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
        frm_pesq_forn.MdiParent = frm_menu
        frm_pesq_forn.Show()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
