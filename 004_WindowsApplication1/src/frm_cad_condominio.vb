' Windows form for entering, saving, deleting and looking up rows of the condominio table (code,
' name, description and a floor-plan image path), with a preview and printout of that image.
' Function keys and buttons both call the same Rotina_ routines. Comando_Sql builds every
' positional-parameter ADODB command on Conexao. Leaving the code box looks up the typed code and,
' on a match, fills the fields through Atualizar_Form, which reads the current row of TB, so it
' must run while TB is still open.
Imports System.Windows.Forms
Imports System.Convert
Imports System.Object
Imports System.Data.OleDb

Public Class frm_cad_condominio

#Region "Keydown Caption Case"

    ''' <summary>
    ''' F2 to F5 and Escape do the same as the salvar, excluir, pesquisar, limpar and sair buttons,
    ''' so a change to one path should be matched in the other.
    ''' </summary>
    Private Sub frm_cad_condominio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()

        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()

        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_cad_condominio.Show()

        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()

        End If

    End Sub
#End Region

#Region "Keypress Enter To Tab"
    Private Sub frm_cad_condominio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Enter is marked handled so no character is inserted, and a Tab is sent in its place, so
        ' Enter moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then

            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub
#End Region

#Region "Sair"

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

#End Region

#Region "Comando SQL"
    ''' <summary>
    ''' Values become adVarWChar input parameters in the order given, filling the ? marks left to
    ''' right, so callers must pass them in placeholder order. Size is at least 1, so "" gets size 1
    ''' and "abc" gets size 3.
    ''' </summary>
    Private Function Comando_Sql(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd

    End Function
#End Region

#Region "Limpar Contraente"
    ''' <summary>
    ''' Setting ImageLocation to "" takes the floor-plan image off the picture box as well as the
    ''' text fields.
    ''' </summary>
    Private Sub Rotina_Limpar()

        txt_id_condominio.Text = ""
        txt_condominio.Text = ""
        rtb_descricao.Text = ""
        txt_caminho.Text = ""
        PCT_PLANTA.ImageLocation = ""
    End Sub
#End Region

#Region "Excluir Contraente"
    ''' <summary>
    ''' Deletes only by code and after a Yes answer; a code with no matching row deletes nothing and
    ''' still clears the form.
    ''' </summary>
    Private Sub Rotina_Excluir()

        If Not txt_id_condominio.Text = "" Then

            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Exclusão.")

            If vPergunta = vbYes Then

                Comando_Sql("delete from condominio where ind_codigo = ?", txt_id_condominio.Text).Execute()
                Rotina_Limpar()
                txt_id_condominio.Focus()

            End If

        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Information, "Informação.")
            txt_id_condominio.Focus()
        End If

    End Sub
#End Region

#Region "Salvar Contraente"
    ''' <summary>
    ''' Code, name and description are checked in that order and the first empty one is reported;
    ''' the plan path may be empty.
    ''' </summary>
    Private Sub Rotina_Salvar()

        If Not txt_id_condominio.Text = "" Then

            If Not txt_condominio.Text = "" Then

                If Not rtb_descricao.Text = "" Then

                    TB = New ADODB.Recordset
                    ' A client-side cursor makes RecordCount give the real row count, which
                    ' decides between insert and update below.
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open(Comando_Sql("Select * from condominio where ind_codigo = ?", txt_id_condominio.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    ' No row for this code means a new record; otherwise the existing row is
                    ' overwritten with the form values.
                    If TB.RecordCount = 0 Then
                        sql = "insert into condominio(ind_codigo,nome_condominio,descricao,planta) values (?,?,?,?)"
                        Debug.Print(sql)
                        Comando_Sql(sql, txt_id_condominio.Text, txt_condominio.Text, rtb_descricao.Text, txt_caminho.Text).Execute()

                    Else
                        sql = "update condominio set descricao = ?, nome_condominio = ?, planta = ? where ind_codigo = ?"
                        Debug.Print(sql)
                        ' Argument order matches the placeholders: descricao, nome_condominio,
                        ' planta, then the ind_codigo filter.
                        Comando_Sql(sql, rtb_descricao.Text, txt_condominio.Text, txt_caminho.Text, txt_id_condominio.Text).Execute()
                    End If

                    TB.Close()

                    Rotina_Limpar()

                    txt_id_condominio.Focus()

                Else
                    MsgBox("Preencha o camo de descrição.", MsgBoxStyle.Information, "Informação.")
                End If

            Else
                MsgBox("Preencha o campo do nome do condomínio.", MsgBoxStyle.Information, "Informação.")
            End If

        Else

            MsgBox("Preencha o campo de código do condomínio.", MsgBoxStyle.Information, "Informação.")

        End If

    End Sub
#End Region

#Region "Botões"
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()

    End Sub
    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()

    End Sub
    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_cad_condominio.Show()

    End Sub
    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
        txt_id_condominio.Focus()

    End Sub
#End Region

#Region " Lostfocus Contraente "

    Private Sub txt_id_condominio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_condominio.LostFocus
        ' Any error in the lookup or while filling the form jumps to L0, which closes TB if it is
        ' open, reports the value as invalid and returns focus to the code box.
        On Error GoTo L0

        ' An empty code skips the lookup, so tabbing past a blank box raises no message.
        If txt_id_condominio.Text = "" Then
            Exit Sub
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando_Sql("Select * from condominio where ind_codigo = ?", txt_id_condominio.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' An unknown code leaves the typed fields as they are, so a new record can be filled in
        ' and saved as an insert.
        If TB.RecordCount > 0 Then

            ' Atualizar_Form reads TB's current row, so it has to be called before TB.Close.
            Atualizar_Form()

        End If

        TB.Close()

        On Error GoTo 0

        Exit Sub

L0:
        If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_id_condominio.Focus()

    End Sub

#End Region

#Region "Atualizar Contraente"

    Private Sub Atualizar_Form()

        ' A field value that cannot be turned into text makes that assignment fail; Resume Next
        ' skips it and leaves that box unchanged.
        On Error Resume Next

        txt_id_condominio.Text = TB.Fields.Item("ind_codigo").Value
        txt_condominio.Text = TB.Fields.Item("nome_condominio").Value
        rtb_descricao.Text = TB.Fields.Item("descricao").Value


        '-------------------------------- Procura no Banco --------------------------------
        TBPesq = New ADODB.Recordset
        ' A second read-only query on the same code supplies the name, taking the first matching
        ' row in place of the value read from TB.
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Sql("Select * from condominio where ind_codigo = ?", txt_id_condominio.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)

        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            txt_condominio.Text = TBPesq.Fields.Item("nome_condominio").Value

        End If

        TBPesq.Close()
        ' planta still comes from TB, which stays open after TBPesq is closed.
        txt_caminho.Text = TB.Fields.Item("planta").Value

        ' An empty path leaves PCT_PLANTA showing whatever it had before.
        If txt_caminho.Text <> "" Then
            PCT_PLANTA.ImageLocation = txt_caminho.Text
        End If

    End Sub

#End Region

#Region "Localizar Imagem"

    Private Sub bt_localizar_imagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_localizar_imagem.Click
        Dim fd As New OpenFileDialog
        Dim caminho As String
        Dim resultado As DialogResult
        Dim arquivo As System.IO.StreamReader
        fd.Title = "Abrir como"

        fd.FileName = "Nome do arquivo"
        ' The filter shows only .jpg files; cancelling the dialog exits without touching the
        ' stored path.
        fd.Filter = "Arquivos imagem (*.jpeg)|*.jpg"
        resultado = fd.ShowDialog()
        If resultado <> DialogResult.OK Then Exit Sub

        caminho = fd.FileName
        txt_caminho.Text = caminho
        If Not txt_caminho.Text = "" Then

            PCT_PLANTA.ImageLocation = txt_caminho.Text

        End If

    End Sub

#End Region

#Region "Imprimir Imagem do Condominio"

    Private Sub bt_imprimir_imagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_imprimir_imagem.Click
        ' Printing needs a loaded image because PrintPage draws PCT_PLANTA.Image directly.
        If PCT_PLANTA.Image Is Nothing Then
            MsgBox("Nenhuma imagem carregada.", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If
        ' From here any error, including one raised while printing, is skipped without a message.
        On Error Resume Next
        ' The print rectangle takes its size from the picture box, so the box is sized to the
        ' image: an 800x600 image prints as 801x601 in page units.
        PCT_PLANTA.Width = PCT_PLANTA.Image.Width + 1
        PCT_PLANTA.Height = PCT_PLANTA.Image.Height + 1
        PrintDocument1.Print()

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The image is scaled into a rectangle offset 20 units from the top-left of the page and
        ' sized like the picture box, for example 801x601 for an 800x600 image.
        Dim rect As Rectangle = New Rectangle(20, 20, PCT_PLANTA.Width, PCT_PLANTA.Height)
        e.Graphics.DrawImage(PCT_PLANTA.Image, rect)
    End Sub

#End Region

End Class
