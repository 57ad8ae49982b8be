''' <summary>
''' Keeps cost-center rows in the centro_custo table, each holding a code, a description and a
''' commission, and edits them through this form. Leaving the code box looks the code up and fills
''' the other boxes. Saving inserts or updates depending on whether that code already has a row, and
''' deleting removes the row for the code in the box. Every SQL statement is built by Criar_Comando
''' on the shared connection Conexao. The shared variables TB, sql and vPergunta are reassigned
''' before each use, and F2 to F5 and Escape act as shortcuts for the buttons.
''' </summary>
Public Class frm_cad_ccusto

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Used by both the clear button and F5, so both leave focus on the code box after the form is
    ''' emptied.
    ''' </summary>
    Private Sub Rotina_Limpar()
        Call Limpar_Formulario_CC()
        txt_codigo.Focus()
    End Sub
    Private Sub Limpar_Formulario_CC()
        txt_codigo.Text = ""
        txt_descricao.Text = ""

        txt_perc_comissao.Text = ""
    End Sub
    ''' <summary>
    ''' Appends one adVarChar input parameter per value, in argument order, to match the positional
    ''' "?" marks. The size is the value's length but at least 1, so an empty string still gets a
    ''' positive size.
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
    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus
        On Error GoTo erro
        If txt_codigo.Text <> "" Then
            ' Left-pads the code to six digits, so "42" becomes "000042". Save pads the same way;
            ' delete reuses whatever text this leaves in the box.
            txt_codigo.Text = Format(txt_codigo.Text.PadLeft(6, "0"), "")

            TB = New ADODB.Recordset
            ' A client-side cursor is what makes RecordCount below return the real row count
            ' rather than an unknown one.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from centro_custo where id_ccusto = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' The code box is overwritten with the stored code, so after the lookup it holds
                ' exactly the key as saved.
                If TB.Fields("id_ccusto").Value <> "" Then txt_codigo.Text = TB.Fields("id_ccusto").Value
                If TB.Fields("descricao_ccusto").Value <> "" Then txt_descricao.Text = TB.Fields("descricao_ccusto").Value

                ' A commission of zero or less clears the box.
                If TB.Fields("comissao_ccusto").Value > 0 Then txt_perc_comissao.Text = Format(TB.Fields("comissao_ccusto").Value, "#0.00") Else txt_perc_comissao.Text = ""
            Else
                ' With no matching row, the typed code is kept and the other boxes are emptied, so
                ' saving next creates a new row under that code.
                txt_descricao.Text = ""

                txt_perc_comissao.Text = ""
            End If
            TB.Close()

        End If
        On Error GoTo 0
        Exit Sub
erro:
        ' The error may be raised before Open or after Close, so the recordset is closed only if
        ' it is still open.
        If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_codigo.Focus()
    End Sub
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        ' Saving requires both a code and a description, and an empty commission becomes "0,00"
        ' before it is sent.
        If txt_codigo.Text <> "" Then
            txt_codigo.Text = Format(txt_codigo.Text.PadLeft(6, "0"), "")
            If txt_descricao.Text <> "" Then
                If txt_perc_comissao.Text = "" Then txt_perc_comissao.Text = "0,00"
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando("Select * from centro_custo where id_ccusto = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' The select only decides between insert and update. For example, code "000042"
                ' with no row leads to an insert, and with a row it leads to an update.
                If TB.RecordCount = 0 Then
                    sql = "insert into centro_custo(id_ccusto,descricao_ccusto,comissao_ccusto) values (?,?,?)"
                    Debug.Print(sql)
                    ' The decimal comma becomes a point for the database, so "12,50" is sent as
                    ' "12.50".
                    Criar_Comando(sql, txt_codigo.Text, txt_descricao.Text, Replace(txt_perc_comissao.Text, ",", ".")).Execute()
                Else
                    sql = "update centro_custo set descricao_ccusto = ?, comissao_ccusto = ? where id_ccusto = ?"
                    Debug.Print(sql)
                    ' The code goes last because its "?" sits in the where clause, after the two
                    ' set values.
                    Criar_Comando(sql, txt_descricao.Text, Replace(txt_perc_comissao.Text, ",", "."), txt_codigo.Text).Execute()
                End If
                TB.Close()
                Call Limpar_Formulario_CC()

                txt_codigo.Focus()

            Else
                MsgBox("Informe a descrição do centro de custo.", MsgBoxStyle.Critical, "Erro.")
                txt_descricao.Focus()
            End If
        Else
            MsgBox("Informe o código do centro de custo.", MsgBoxStyle.Critical, "Erro.")
            txt_codigo.Focus()
        End If
    End Sub
    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        If txt_codigo.Text <> "" Then
            ' Only a Yes answer deletes, and a code that has no row simply deletes nothing.
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão.")
            If vPergunta = vbYes Then
                Criar_Comando("delete from centro_custo where id_ccusto = ?", txt_codigo.Text).Execute()

                Call Limpar_Formulario_CC()
                txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Information, "Informação.")
            txt_codigo.Focus()
        End If
    End Sub
    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click

        If frm_pesq_ccusto.Visible Then frm_pesq_ccusto.Activate() Else frm_pesq_ccusto.ShowDialog()

    End Sub
    Private Sub frm_cad_ccusto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            ' F4 opens the search inside frm_menu without blocking, while the button shows it as a
            ' modal dialog, or brings forward the one that F4 opened.
            frm_pesq_ccusto.MdiParent = frm_menu
            frm_pesq_ccusto.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_cad_ccusto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced with a Tab, so pressing Enter moves focus to the next
        ' control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_cad_ccusto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Limpar_Formulario_CC()
    End Sub

    Private Sub txt_perc_comissao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_perc_comissao.KeyPress
        Dim vTecla As Short

        ' The key's character code goes to SoNumeros, and a result of 0 rejects the keystroke.
        vTecla = Asc(e.KeyChar)
        vTecla = SoNumeros(vTecla)
        If vTecla = 0 Then e.Handled = True
    End Sub

    Private Sub txt_perc_comissao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_perc_comissao.LostFocus
        Dim Valor As Double

        If txt_perc_comissao.Text <> "" Then
            ' The text is converted to Double with the current culture and then reformatted. Under
            ' a comma-decimal culture, "12,5" becomes "12,50".
            Valor = txt_perc_comissao.Text
            txt_perc_comissao.Text = Valor.ToString("#0.00")
        Else
            txt_perc_comissao.Text = "0,00"
        End If
    End Sub

    Private Sub txt_codigo_TextChanged(sender As Object, e As EventArgs) Handles txt_codigo.TextChanged

    End Sub
End Class
