''' <summary>
''' Maintains rows of the condominio table through ADO: saving, deleting, looking up and clearing a
''' record, plus choosing, showing and printing a plan image whose path is stored with the row.
''' Save, delete, search and clear can be reached from the buttons or from the F2 to F5 keys, and
''' Enter moves focus as Tab does. Leaving the code box runs a parameterised lookup into the
''' recordset TB, and Atualizar_Form then copies TB's current row into the fields. Saving updates
''' the row when a code is typed and otherwise inserts one under the next numeric code.
''' </summary>
Public Class frm_cad_condominio

    ''' <summary>
    ''' The keys mirror the buttons: F2 saves, F3 deletes, F4 opens the search form, F5 clears, and
    ''' Esc closes the form.
    ''' </summary>
    Private Sub frm_cad_condominio_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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

    Private Sub frm_cad_condominio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is marked handled so it gets no default processing, and a Tab is sent in its place
        ' so focus moves to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each value becomes a positional Unicode input parameter in the order given, so callers must
    ''' pass values in the same left-to-right order as the ? marks. The size is the text length but
    ''' at least 1, so an empty text such as "" still gets size 1.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Limpar()

        txt_id_condominio.Text = ""
        txt_condominio.Text = ""
        rtb_descricao.Text = ""
        txt_caminho.Text = ""
        PCT_PLANTA.ImageLocation = ""

    End Sub

    Private Sub Rotina_Excluir()
        ' An empty code means no record is on screen, so there is nothing to delete.
        If txt_id_condominio.Text <> "" Then

            vPergunta = MsgBox("Deseja realmente excluir?", vbQuestion + vbYesNo, "Exclusão.")

            If vPergunta = vbYes Then ' Se sim, ele execute a ação de excluir

                ' The row is deleted by its code, and the form is then cleared so the removed
                ' record no longer shows.
                Criar_Comando("delete from condominio where ind_codigo = ?", txt_id_condominio.Text).Execute()
                Rotina_Limpar()
                txt_id_condominio.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", vbInformation, "Informação.")
            txt_id_condominio.Focus()
        End If
    End Sub

    Private Sub Rotina_Salvar()

        ' Name and description are required; the plan path may be empty.
        If txt_condominio.Text <> "" Then
            If rtb_descricao.Text <> "" Then

                ' A typed code means the existing row is updated; an empty code means a new row is
                ' inserted.
                If txt_id_condominio.Text <> "" Then
                    TB = New ADODB.Recordset
                    ' A client-side cursor gives an accurate RecordCount, which decides whether
                    ' the code exists.
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open(Criar_Comando("Select * from condominio where ind_codigo = ?", txt_id_condominio.Text),
                            , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    If TB.RecordCount > 0 Then

                        sql = "update condominio set descricao = ?, " &
                              "nome_condominio = ?, " &
                              "planta = ? where ind_codigo = ?"

                        Debug.Print(sql)
                        ' The values follow the placeholders: description, name, plan path, then
                        ' the code in the where clause.
                        Criar_Comando(sql, rtb_descricao.Text, txt_condominio.Text, txt_caminho.Text, txt_id_condominio.Text).Execute()
                    Else
                        'não foi localizado o registro que se deseja alterar
                        MsgBox("Código de condomínio não encontrado.", vbInformation, "Informação.")

                    End If

                Else

                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' Every row is loaded just to find the highest code.
                    TB.Open("Select * from condominio order by ind_codigo + 0",
                           Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    If TB.RecordCount > 0 Then

                        TB.MoveLast()
                        ' Rows come in numeric code order (the text "10" after "9"), so the last
                        ' row holds the highest code, which must be numeric. For example, 7 gives
                        ' a new code of 8.
                        txt_id_condominio.Text = CStr(CInt(TB.Fields("ind_codigo").Value) + 1)

                    Else
                        'é o primeiro registro
                        txt_id_condominio.Text = "1"
                    End If

                    ' The new row takes the code that was just computed and written into the code
                    ' box.
                    sql = "insert into condominio(ind_codigo,nome_condominio,descricao,planta) values (?,?,?,?)"

                    Debug.Print(sql)
                    Criar_Comando(sql, txt_id_condominio.Text, txt_condominio.Text, rtb_descricao.Text, txt_caminho.Text).Execute()

                End If

                ' Both the update and the insert branches opened TB, so it is closed here for
                ' either path.
                TB.Close()

                Rotina_Limpar()
                txt_id_condominio.Focus()
            Else
                MsgBox("Preencha o camo de descrição.", vbInformation, "Informação.")

            End If
        Else
            MsgBox("Preencha o campo do nome do condomínio.", vbInformation, "Informação.")

        End If
    End Sub

    Private Sub bt_salvar_Click(sender As System.Object, e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    Private Sub bt_excluir_Click(sender As System.Object, e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    Private Sub bt_pesquisar_Click(sender As System.Object, e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_cad_condominio.MdiParent = frm_menu
        frm_pesq_cad_condominio.Show()
    End Sub

    Private Sub bt_limpar_Click(sender As System.Object, e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
        txt_id_condominio.Focus()
    End Sub

    Private Sub txt_id_condominio_LostFocus(sender As Object, e As System.EventArgs) Handles txt_id_condominio.LostFocus
        ' Any error during the lookup jumps to L0, which shows a message, closes TB if it is still
        ' open and returns focus to the code box.
        On Error GoTo L0
        ' An empty box is skipped, so clearing the form or tabbing past it runs no query.
        If txt_id_condominio.Text = "" Then Exit Sub

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from condominio where ind_codigo = ?", txt_id_condominio.Text),
              , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' When no row matches, the fields keep whatever they already held.
        If TB.RecordCount > 0 Then
            Call Atualizar_Form()
        End If
        TB.Close()

        On Error GoTo 0
        Exit Sub
L0:
        MsgBox("Dado inválido.", vbCritical, "Erro.")
        If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
        txt_id_condominio.Focus()
    End Sub

    Private Sub Atualizar_Form()
        ' Each field read that fails is skipped, and that box keeps its previous text.
        On Error Resume Next

        ' Appending "" turns a database Null into an empty string before it reaches the text box.
        txt_id_condominio.Text = TB.Fields("ind_codigo").Value & ""
        txt_condominio.Text = TB.Fields("nome_condominio").Value & ""
        rtb_descricao.Text = TB.Fields("descricao").Value & ""

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' A second query on the same code reads the name again into txt_condominio; TB itself
        ' stays open and is read again for the plan path below.
        TBPesq.Open(Criar_Comando("Select * from condominio where ind_codigo = ?", txt_id_condominio.Text),
                , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            txt_condominio.Text = TBPesq.Fields("nome_condominio").Value & ""
        End If
        TBPesq.Close()

        'carrega a planta do condomínio
        txt_caminho.Text = TB.Fields("planta").Value & ""
        ' An empty path leaves the picture box as it was.
        If txt_caminho.Text <> "" Then
            PCT_PLANTA.ImageLocation = txt_caminho.Text

        End If
    End Sub

    Private Sub bt_localizar_imagem_Click(sender As System.Object, e As System.EventArgs) Handles bt_localizar_imagem.Click
        Dim OpenFileDialog As New OpenFileDialog
        OpenFileDialog.Title = "Abrir como"
        OpenFileDialog.FileName = "Nome do arquivo"
        ' The filter lists only files with the .jpg extension.
        OpenFileDialog.Filter = "Arquivos imagem (*.jpeg)|*.jpg"


        Dim result As DialogResult
        result = OpenFileDialog.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            Dim path As String = OpenFileDialog.FileName
            txt_caminho.Text = path
        End If

        ' This also runs when the dialog is cancelled, so an earlier path is loaded into the
        ' picture again.
        If txt_caminho.Text <> "" Then
            PCT_PLANTA.ImageLocation = txt_caminho.Text

        End If

    End Sub

    Private Sub bt_imprimir_imagem_Click(sender As System.Object, e As System.EventArgs) Handles bt_imprimir_imagem.Click

        ' Printing needs an image, because PrintPage draws PCT_PLANTA.Image.
        If PCT_PLANTA.Image Is Nothing Then
            MsgBox("Nenhuma imagem carregada.", vbInformation, "Informação.")
            Exit Sub
        End If

        On Error Resume Next

        ' PrintPage draws with the box's size, so the box is made one pixel larger than the image;
        ' an 800x600 image is printed in an 801x601 rectangle at (20, 20).
        PCT_PLANTA.Width = PCT_PLANTA.Image.Width + 1
        PCT_PLANTA.Height = PCT_PLANTA.Image.Height + 1

        PrintDocument1.Print()


    End Sub

    Private Sub PrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim prtImage As Rectangle = New Rectangle(20, 20, PCT_PLANTA.Width, PCT_PLANTA.Height)
        e.Graphics.DrawImage(PCT_PLANTA.Image, prtImage)


    End Sub

    Private Sub frm_cad_condominio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.WindowsDefaultBounds

        Me.WindowState = FormWindowState.Normal

        ' The folder is created when the form loads; if it already exists, CreateDirectory leaves
        ' it as it is.
        My.Computer.FileSystem.CreateDirectory("c:\RenvaVo\Plantas_Condominio")

    End Sub

    Private Sub txt_id_condominio_TextChanged(sender As Object, e As EventArgs) Handles txt_id_condominio.TextChanged

    End Sub
End Class
