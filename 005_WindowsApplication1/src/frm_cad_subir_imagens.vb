' Lets a user pick a sale by its id, attach image files to it and list the images already recorded
' for it. Leaving the id box looks the sale up in venda_a, fills the client name, reloads the grid
' and makes the sale's local and FTP folders. Each of the four status buttons stores a one-letter
' code in VStatus_Imagem and then calls Salvar_Imagem, which uploads the file, inserts an
' imagens_projeto row tagged with that code, reloads the grid and clears the inputs. Grid rows are
' colored by that code, and a double-click loads the listed image from the image server into the
' picture box.
Imports System.IO
Public Class frm_cad_subir_imagens
    ''' <summary>
    ''' Status letter written with each saved image; each button handler sets it just before calling
    ''' Salvar_Imagem, so the insert uses the code of the button that was pressed.
    ''' </summary>
    Dim VStatus_Imagem As String

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks the FTP server to make the folder projetos/&lt;sale id&gt; under the Servidor_FTP
    ''' setting, giving Salvar_Imagem a target folder; it is called after the id has been padded, so
    ''' the folder name matches the saved rows.
    ''' </summary>
    Private Sub Criar_Pastas()
        Dim ftpRequest As System.Net.FtpWebRequest = Nothing
        Dim ftpStream As System.IO.Stream = Nothing
        Dim ftpResponse As System.Net.FtpWebResponse = Nothing
        Dim path As String = Nothing

        ' A folder that already exists is left as it is. Any other failure, including another error
        ' reply from the server, is rethrown as a plain Exception that carries only the message.
        Try
            path = (My.Settings.Servidor_FTP & "/projetos/" & txt_id_venda.Text)
            ftpRequest = DirectCast(System.Net.FtpWebRequest.Create(New Uri(path)), System.Net.FtpWebRequest)
            ftpRequest.Method = System.Net.WebRequestMethods.Ftp.MakeDirectory
            ftpRequest.UseBinary = True 'false, for text files.
            ftpRequest.Credentials = New System.Net.NetworkCredential("<FTP_USER>", "<FTP_PASSWORD>")
            ' GetResponse is what sends the MakeDirectory command; nothing is read from the reply,
            ' so its stream and the response are just closed.
            ftpResponse = DirectCast(ftpRequest.GetResponse, System.Net.FtpWebResponse)
            ftpStream = ftpResponse.GetResponseStream
            ftpStream.Close()
            ftpResponse.Close()

        Catch ex As System.Net.WebException When TypeOf ex.Response Is System.Net.FtpWebResponse AndAlso DirectCast(ex.Response, System.Net.FtpWebResponse).StatusCode = System.Net.FtpStatusCode.ActionNotTakenFileUnavailable
            ' The folder is already on the server, so there is nothing more to create.
            ex.Response.Close()
        Catch ex As Exception
            ' ftpStream is assigned only after GetResponse has succeeded, so on a failure at or
            ' before that call it is still Nothing and this block is skipped.
            If (Not ftpStream Is Nothing) Then
                ftpStream.Close()
                ftpStream.Dispose()
            End If
            Throw New Exception(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a command on the shared Conexao whose ? placeholders are filled, in order, by the
    ''' given strings, each bound as a Unicode text input parameter. The size is the string length
    ''' but at least 1, so an empty string still gets a positive size, e.g. "" gets 1 and
    ''' "000000123" gets 9.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = texto
        For Each valor As String In valores
            comando.Parameters.Append(comando.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return comando
    End Function

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            ' Pads the typed id with leading zeros to nine characters, e.g. 123 becomes 000000123,
            ' so the lookup, the folder names and the saved rows all use the same form; longer
            ' input is left unchanged.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' RecordCount gives a real count here because the cursor is client-side.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_nome_cliente.Text = (TB.Fields("razao_social").Value)
                ' The recordset is closed before Atualizar_Grid, which opens its own in TBPesq.
                TB.Close()
                Atualizar_Grid()
                ' Local and remote folders are both named after the padded id; CreateDirectory
                ' does nothing when the local folder already exists.
                Dim caminho As String = "C:\ProjetosRenvarex\" & txt_id_venda.Text
                System.IO.Directory.CreateDirectory(caminho)
                Criar_Pastas()
            Else
                ' An unknown id clears the whole form, grid included, and selects the id text so
                ' it can be retyped.
                TB.Close()
                MsgBox("Venda não encontrada.", vbCritical, "Erro")
                txt_id_venda.Text = ""
                txt_nome_cliente.Text = ""
                txt_observacao.Text = ""
                dbg_imagem.Rows.Clear()
                txt_id_venda.Focus()
                With txt_id_venda
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            End If
        End If
    End Sub

    Private Sub bt_procurar_Click(sender As Object, e As EventArgs) Handles bt_procurar.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Filter = ("Arquivos imagem (*.*)|*.*")
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txt_caminho_imagem.Text = OpenFileDialog1.FileName.ToString
            pct_imagem.ImageLocation = txt_caminho_imagem.Text

        End If
    End Sub

    Private Sub bt_entrega_Click(sender As Object, e As EventArgs) Handles bt_entrega.Click
        VStatus_Imagem = "e"
        Salvar_Imagem()

    End Sub

    ''' <summary>
    ''' Checks, in order, for a client name, an observation and a file path, focusing the first
    ''' missing field. The client name is filled by the sale lookup, so its check is what requires a
    ''' looked-up sale.
    ''' </summary>
    Private Sub Salvar_Imagem()
        If txt_nome_cliente.Text <> "" Then
            If txt_observacao.Text <> "" Then
                If txt_caminho_imagem.Text <> "" Then
                    Dim pasta As String = Path.GetFileName(txt_caminho_imagem.Text)
                    Dim UrlFtp As String = My.Settings.Servidor_FTP & "/projetos/" & txt_id_venda.Text & "/"
                    ' The file keeps its own name under projetos/<id>/, e.g. C:\fotos\a.jpg goes
                    ' to .../projetos/000000123/a.jpg; True shows a progress dialog and 500 is the
                    ' connection timeout in milliseconds. The row is inserted only after the
                    ' upload returns, so an upload that raises leaves the database untouched.
                    My.Computer.Network.UploadFile(txt_caminho_imagem.Text, UrlFtp & pasta, "<FTP_USER>", "<FTP_PASSWORD>", True, 500)
                    Salvar_Banco_De_Dados()
                    Atualizar_Grid()
                    Limpar_Formulario()
                Else
                    MsgBox("Informe o caminho da imagem.", vbInformation, "Informação.")
                    txt_caminho_imagem.Focus()
                End If
            Else
                MsgBox("Informe uma observação desta imagem.", vbInformation, "Informação.")
                txt_observacao.Focus()
            End If
        Else
            MsgBox("Informe o código da venda", vbInformation, "Informação.")
            txt_nome_cliente.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Inserts one row per saved image; imagem holds only the file name, which the double-click
    ''' handler later joins to the image server URL, and data is today's date formatted with the
    ''' yyyy/MM/dd pattern.
    ''' </summary>
    Private Sub Salvar_Banco_De_Dados()
        sql = "insert into imagens_projeto(id_venda,nome_cliente,imagem,status,id_usuario,data,observacao) values (?,?,?,?,?,?,?)"
        Criar_Comando(sql, txt_id_venda.Text, txt_nome_cliente.Text, Path.GetFileName(txt_caminho_imagem.Text), VStatus_Imagem, vUsuario, Format(Now, "yyyy/MM/dd"), txt_observacao.Text).Execute()
    End Sub

    ''' <summary>
    ''' Keeps the sale id, client name and grid, so more images can be added to the same sale.
    ''' </summary>
    Private Sub Limpar_Formulario()
        txt_observacao.Text = ""
        txt_caminho_imagem.Text = ""
        pct_imagem.Image = Nothing
        txt_id_venda.Focus()
    End Sub

    ''' <summary>
    ''' Reloads the grid from imagens_projeto for the current id, one row per record in the column
    ''' order date (shown as dd/MM/yyyy), status, file name, observation; the double-click handler
    ''' reads the file name from column 2.
    ''' </summary>
    Private Sub Atualizar_Grid()
        dbg_imagem.Rows.Clear()
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Criar_Comando("Select * from imagens_projeto where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do Until TBPesq.EOF

                Dim newRow As New DataGridViewRow
                newRow.CreateCells(dbg_imagem)
                newRow.Cells(0).Value = Format((TBPesq.Fields("data").Value), "dd/MM/yyyy")
                newRow.Cells(1).Value = (TBPesq.Fields("status").Value)
                newRow.Cells(2).Value = (TBPesq.Fields("imagem").Value)
                newRow.Cells(3).Value = (TBPesq.Fields("observacao").Value)
                dbg_imagem.Rows.Add(newRow)
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()
        ' Paints each status cell by its code: e BlueViolet, m Blue, p Red, w Green; any other
        ' value keeps the default color.
        For i As Integer = 0 To dbg_imagem.RowCount - 1

            If dbg_imagem.Rows(i).Cells(1).Value = "e" Then
                dbg_imagem.Rows(i).Cells(1).Style.BackColor = Color.BlueViolet
            Else
                If dbg_imagem.Rows(i).Cells(1).Value = "m" Then
                    dbg_imagem.Rows(i).Cells(1).Style.BackColor = Color.Blue
                Else
                    If dbg_imagem.Rows(i).Cells(1).Value = "p" Then
                        dbg_imagem.Rows(i).Cells(1).Style.BackColor = Color.Red
                    Else
                        If dbg_imagem.Rows(i).Cells(1).Value = "w" Then
                            dbg_imagem.Rows(i).Cells(1).Style.BackColor = Color.Green
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub bt_montagem_Click(sender As Object, e As EventArgs) Handles bt_montagem.Click
        VStatus_Imagem = "m"
        Salvar_Imagem()
    End Sub

    Private Sub bt_pos_venda_Click(sender As Object, e As EventArgs) Handles bt_pos_venda.Click
        VStatus_Imagem = "p"
        Salvar_Imagem()
    End Sub

    Private Sub bt_whatsapp_Click(sender As Object, e As EventArgs) Handles bt_whatsapp.Click
        VStatus_Imagem = "w"
        Salvar_Imagem()
    End Sub

    Private Sub dbg_imagem_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_imagem.CellContentDoubleClick
        ' Any error here, such as having no current row, is skipped and execution continues with
        ' the next statement.
        On Error Resume Next
        Dim nome_imagem As String
        nome_imagem = dbg_imagem(2, dbg_imagem.CurrentRow.Index).Value
        Dim url_da_imagem As String = My.Settings.Servidor_Imagens & "/projetos/" & txt_id_venda.Text & "/" & nome_imagem
        pct_imagem.ImageLocation = url_da_imagem
    End Sub

    Private Sub dbg_imagem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_imagem.CellContentClick

    End Sub
End Class
