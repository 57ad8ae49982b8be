' Imports supplier packing lists (romaneios) into table ped_romaneio, or NCM tax rates into
' tbl_ncm, through a form. bt_procurar picks a path. bt_carregar first asks ped_romaneio whether
' this romaneio was already imported for the chosen supplier; if not, it reads the file as
' ;-separated lines into the shared DataTable dt, which dbg_itens shows. Saving then walks the
' grid rows. Both the load and the save steps dispatch on the supplier combo's exact text, with
' two values sharing the Kless routines. Salvar_Celmar takes its romaneio, volume count and order
' number from a side panel instead of the grid, and every SQL statement goes through Novo_Comando,
' which binds values to ? placeholders by position.
Imports System.IO

Public Class frm_cad_importar_romaneio

    ' Never used, so not made: Mono has no OleDb provider.
    Dim cn As OleDb.OleDbConnection
    Dim cm As OleDb.OleDbCommand
    Dim rd As OleDb.OleDbDataReader
    Dim adp As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Holds the rows of the loaded file. bt_carregar and Limpar_Formulario each swap in a new
    ''' instance, and the Carregar_Dados_* routines add their columns to whichever instance is
    ''' current.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' row, linhaTexto and arrrayDeLinhas are scratch state shared by the Carregar_Dados_* loops
    ''' and overwritten for each line read.
    ''' </summary>
    Dim row As DataRow
    Dim linhaTexto As String = ""
    Dim arrrayDeLinhas As String()
    Dim nomeArquivo As String = ""

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub bt_procurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_procurar.Click
        ' No filter is set, so any file can be picked. FileName is preset, so the name box opens
        ' with that text rather than empty.
        Dim fileSelect As New OpenFileDialog
        Dim resposta As DialogResult
        Dim arquivo As StreamReader
        Dim nomeArquivo As String
        'caixa de texto tipo arquivo csv
        fileSelect.Title = "Abrir como"
        fileSelect.FileName = "Nome do arquivo"
        resposta = fileSelect.ShowDialog()
        nomeArquivo = fileSelect.FileName

        ' A cancelled dialog leaves the path box as it was.
        If resposta = DialogResult.OK Then txt_arquivo.Text = nomeArquivo


    End Sub

    Private Sub bt_carregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_carregar.Click


        ' Duplicate-import guard: any ped_romaneio row with this romaneio (vPesquisa0) and
        ' supplier text closes the form without loading. The client-side cursor is what lets
        ' RecordCount return a real count rather than -1.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Novo_Comando("Select * from ped_romaneio where romaneio = ? and fornecedor = ?", vPesquisa0, cmb_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            vPesquisa1 = MsgBox("Romaneio já importado", MsgBoxStyle.Information, "Informação")
            Me.Close()
        Else

            ' A file is read only when a path has been filled in, into a fresh table: another load
            ' replaces the grid's rows.
            If txt_arquivo.Text <> "" Then
                dt = New DataTable
                'Function provisoria para leitura de arquivos novo
                If cmb_fornecedor.Text = "Kless" Then
                    Carregar_Dados_Kless()
                Else
                    If cmb_fornecedor.Text = "MyHome" Then
                        Carregar_Dados_MyHome()
                    Else
                        If cmb_fornecedor.Text = "NCM" Then
                            Carregar_Dados_NCM()
                        Else
                            If cmb_fornecedor.Text = "K1" Then
                                Carregar_Dados_K1()
                            Else
                                If cmb_fornecedor.Text = "Marel" Then
                                    Carregar_Dados_Kless()
                                Else
                                    If cmb_fornecedor.Text = "Celmar" Then
                                        Carregar_Dados_Celmar()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If


            Else
                MsgBox("Informe o fabricante.", MsgBoxStyle.Information, "Informação")
                cmb_fornecedor.Focus()
            End If


        End If

    End Sub

    ''' <summary>
    ''' Builds 14 string columns named "1" to "14" and turns each line into one row, with the fields
    ''' split at each ; filling the columns left to right. A line with fewer than 14 fields leaves
    ''' the remaining columns null, and one with more makes the ItemArray assignment throw. Columns
    ''' are added to dt as it stands, so dt must be a fresh table (bt_carregar makes one) or the
    ''' second "1" column throws a duplicate-name error.
    ''' </summary>
    Private Sub Carregar_Dados_NCM()

        dt.Columns.Add("1", System.Type.GetType("System.String"))
        dt.Columns.Add("2", System.Type.GetType("System.String"))
        dt.Columns.Add("3", System.Type.GetType("System.String"))
        dt.Columns.Add("4", System.Type.GetType("System.String"))
        dt.Columns.Add("5", System.Type.GetType("System.String"))
        dt.Columns.Add("6", System.Type.GetType("System.String"))
        dt.Columns.Add("7", System.Type.GetType("System.String"))
        dt.Columns.Add("8", System.Type.GetType("System.String"))
        dt.Columns.Add("9", System.Type.GetType("System.String"))
        dt.Columns.Add("10", System.Type.GetType("System.String"))
        dt.Columns.Add("11", System.Type.GetType("System.String"))
        dt.Columns.Add("12", System.Type.GetType("System.String"))
        dt.Columns.Add("13", System.Type.GetType("System.String"))
        dt.Columns.Add("14", System.Type.GetType("System.String"))

        ' StreamReader detects the encoding from a byte-order mark and otherwise reads the file as
        ' UTF-8.
        Dim arquivo As New StreamReader(txt_arquivo.Text)

        ' Peek returns -1 only at the end of the stream, so every line becomes a row, the first
        ' and any blank one included. A blank line splits into a single empty field.
        While arquivo.Peek() <> -1
            linhaTexto = arquivo.ReadLine()
            ' Split does no quote handling, so a ; inside a field starts a new column. Example:
            ' "A;B;;C" gives four fields, the third one empty.
            arrrayDeLinhas = Split(linhaTexto, ";")
            row = dt.NewRow()
            row.ItemArray = arrrayDeLinhas
            dt.Rows.Add(row)
        End While

        ' The grid shows dt, and the save routines read its values back by cell position from the
        ' grid rather than from dt.
        dbg_itens.DataSource = dt


    End Sub

    ''' <summary>
    ''' Uses the same layout and parsing as Carregar_Dados_NCM. Salvar_K1 reads Cells 0, 1, 5 and 9
    ''' of the rows it produces.
    ''' </summary>
    Private Sub Carregar_Dados_K1()

        dt.Columns.Add("1", System.Type.GetType("System.String"))
        dt.Columns.Add("2", System.Type.GetType("System.String"))
        dt.Columns.Add("3", System.Type.GetType("System.String"))
        dt.Columns.Add("4", System.Type.GetType("System.String"))
        dt.Columns.Add("5", System.Type.GetType("System.String"))
        dt.Columns.Add("6", System.Type.GetType("System.String"))
        dt.Columns.Add("7", System.Type.GetType("System.String"))
        dt.Columns.Add("8", System.Type.GetType("System.String"))
        dt.Columns.Add("9", System.Type.GetType("System.String"))
        dt.Columns.Add("10", System.Type.GetType("System.String"))
        dt.Columns.Add("11", System.Type.GetType("System.String"))
        dt.Columns.Add("12", System.Type.GetType("System.String"))
        dt.Columns.Add("13", System.Type.GetType("System.String"))
        dt.Columns.Add("14", System.Type.GetType("System.String"))

        Dim arquivo As New StreamReader(txt_arquivo.Text)

        While arquivo.Peek() <> -1
            linhaTexto = arquivo.ReadLine()
            arrrayDeLinhas = Split(linhaTexto, ";")
            row = dt.NewRow()
            row.ItemArray = arrrayDeLinhas
            dt.Rows.Add(row)
        End While

        dbg_itens.DataSource = dt


    End Sub


    ''' <summary>
    ''' Uses the same parsing. For this supplier Salvar_Celmar ignores the grid and builds its rows
    ''' from the panel fields, so the loaded lines are only displayed.
    ''' </summary>
    Private Sub Carregar_Dados_Celmar()

        dt.Columns.Add("1", System.Type.GetType("System.String"))
        dt.Columns.Add("2", System.Type.GetType("System.String"))
        dt.Columns.Add("3", System.Type.GetType("System.String"))
        dt.Columns.Add("4", System.Type.GetType("System.String"))
        dt.Columns.Add("5", System.Type.GetType("System.String"))
        dt.Columns.Add("6", System.Type.GetType("System.String"))
        dt.Columns.Add("7", System.Type.GetType("System.String"))
        dt.Columns.Add("8", System.Type.GetType("System.String"))
        dt.Columns.Add("9", System.Type.GetType("System.String"))
        dt.Columns.Add("10", System.Type.GetType("System.String"))
        dt.Columns.Add("11", System.Type.GetType("System.String"))
        dt.Columns.Add("12", System.Type.GetType("System.String"))
        dt.Columns.Add("13", System.Type.GetType("System.String"))
        dt.Columns.Add("14", System.Type.GetType("System.String"))

        Dim arquivo As New StreamReader(txt_arquivo.Text)

        While arquivo.Peek() <> -1
            linhaTexto = arquivo.ReadLine()
            arrrayDeLinhas = Split(linhaTexto, ";")
            row = dt.NewRow()
            row.ItemArray = arrrayDeLinhas
            dt.Rows.Add(row)
        End While

        dbg_itens.DataSource = dt


    End Sub


    ''' <summary>
    ''' Uses the same parsing and serves two supplier values, whose shared save reads Cells 0, 3 and
    ''' 8.
    ''' </summary>
    Private Sub Carregar_Dados_Kless()

        dt.Columns.Add("1", System.Type.GetType("System.String"))
        dt.Columns.Add("2", System.Type.GetType("System.String"))
        dt.Columns.Add("3", System.Type.GetType("System.String"))
        dt.Columns.Add("4", System.Type.GetType("System.String"))
        dt.Columns.Add("5", System.Type.GetType("System.String"))
        dt.Columns.Add("6", System.Type.GetType("System.String"))
        dt.Columns.Add("7", System.Type.GetType("System.String"))
        dt.Columns.Add("8", System.Type.GetType("System.String"))
        dt.Columns.Add("9", System.Type.GetType("System.String"))
        dt.Columns.Add("10", System.Type.GetType("System.String"))
        dt.Columns.Add("11", System.Type.GetType("System.String"))
        dt.Columns.Add("12", System.Type.GetType("System.String"))
        dt.Columns.Add("13", System.Type.GetType("System.String"))
        dt.Columns.Add("14", System.Type.GetType("System.String"))

        Dim arquivo As New StreamReader(txt_arquivo.Text)

        While arquivo.Peek() <> -1
            linhaTexto = arquivo.ReadLine()
            arrrayDeLinhas = Split(linhaTexto, ";")
            row = dt.NewRow()
            row.ItemArray = arrrayDeLinhas
            dt.Rows.Add(row)
        End While

        dbg_itens.DataSource = dt


    End Sub


    ''' <summary>
    ''' Uses the same parsing as the other loaders. Salvar_MyHome reads the same cells as Salvar_K1.
    ''' </summary>
    Private Sub Carregar_Dados_MyHome()

        dt.Columns.Add("1", System.Type.GetType("System.String"))
        dt.Columns.Add("2", System.Type.GetType("System.String"))
        dt.Columns.Add("3", System.Type.GetType("System.String"))
        dt.Columns.Add("4", System.Type.GetType("System.String"))
        dt.Columns.Add("5", System.Type.GetType("System.String"))
        dt.Columns.Add("6", System.Type.GetType("System.String"))
        dt.Columns.Add("7", System.Type.GetType("System.String"))
        dt.Columns.Add("8", System.Type.GetType("System.String"))
        dt.Columns.Add("9", System.Type.GetType("System.String"))
        dt.Columns.Add("10", System.Type.GetType("System.String"))
        dt.Columns.Add("11", System.Type.GetType("System.String"))
        dt.Columns.Add("12", System.Type.GetType("System.String"))
        dt.Columns.Add("13", System.Type.GetType("System.String"))
        dt.Columns.Add("14", System.Type.GetType("System.String"))

        Dim arquivo As New StreamReader(txt_arquivo.Text)

        While arquivo.Peek() <> -1
            linhaTexto = arquivo.ReadLine()
            arrrayDeLinhas = Split(linhaTexto, ";")
            row = dt.NewRow()
            row.ItemArray = arrrayDeLinhas
            dt.Rows.Add(row)
        End While

        dbg_itens.DataSource = dt


    End Sub

    ''' <summary>
    ''' The panel's fields feed Salvar_Celmar. The panel is shown, with focus on its romaneio box,
    ''' only while that supplier is chosen, and any other choice hides it.
    ''' </summary>
    Private Sub cmb_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.LostFocus
        If cmb_fornecedor.Text = "Celmar" Then
            pnl_celmar.Visible = True
            txt_romaneio_celmar.Focus()
        Else
            pnl_celmar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Disabling the button first keeps a second click from starting another save while this one
    ''' runs. The form closes afterwards even if some rows failed, since the save routines skip
    ''' errors.
    ''' </summary>
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        bt_salvar.Enabled = False
        Rotina_Salvar()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Uses the same exact-text dispatch as bt_carregar, so an unlisted value saves nothing. Both
    ''' bt_salvar and the F2 key call this routine.
    ''' </summary>
    Private Sub Rotina_Salvar()

        If cmb_fornecedor.Text = "Kless" Then
            Salvar_Kless()
        Else
            If cmb_fornecedor.Text = "MyHome" Then
                Salvar_MyHome()
            Else
                If cmb_fornecedor.Text = "NCM" Then
                    Salvar_NCM()
                Else
                    If cmb_fornecedor.Text = "K1" Then
                        Salvar_K1()
                    Else
                        If cmb_fornecedor.Text = "Marel" Then
                            Salvar_Kless()
                        Else
                            If cmb_fornecedor.Text = "Celmar" Then
                                Salvar_Celmar()
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' For each grid row, builds chave_unica from Cells(1), the supplier text and Cells(9), and
    ''' inserts a ped_romaneio row only if that key is not yet stored, so repeating a save skips
    ''' rows already written. Example: Cells(1) "R10", supplier "X" and Cells(9) "7890" give the key
    ''' "R10X7890".
    ''' </summary>
    Private Sub Salvar_K1()

        Dim vPed As String

        Dim contador As Integer = dbg_itens.RowCount - 1

        For i = 0 To contador

            ' From here on, any runtime error skips to the next statement, so one row's failed
            ' query or insert neither stops the loop nor reaches the user.
            On Error Resume Next
            ' The grid's blank entry row at the bottom is no line of the file.
            If dbg_itens.Rows(i).IsNewRow Then Continue For
            Dim vChave As String = dbg_itens.Rows(i).Cells(1).Value & cmb_fornecedor.Text & dbg_itens.Rows(i).Cells(9).Value

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Novo_Comando("Select * from ped_romaneio where chave_unica = ?", vChave), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then

                ' 999999 is stored as pedido and no client when no sale matches, so the row is
                ' still inserted.
                vPed = 999999
                vPesquisa3 = ""

                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Cells(0) is matched against the supplier order number stored in venda_b. The
                ' first match's id_venda then leads to its venda_a header, which supplies the
                ' client name.
                TBPesq.Open(Novo_Comando("Select * from venda_b where numero_pedido_fornecedor = ?", dbg_itens.Rows(i).Cells(0).Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()

                    TBPesq1 = New ADODB.Recordset
                    TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq1.Open(Novo_Comando("Select * from venda_a where id_venda = ?", TBPesq.Fields("id_venda").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    TBPesq1.MoveFirst()
                    vPesquisa3 = TBPesq1.Fields("razao_social").Value

                    ' Only a non-empty id_venda replaces 999999. Example: id_venda 1523 stores
                    ' pedido "1523".
                    If TBPesq1.Fields("id_venda").Value <> "" Then
                        vPed = TBPesq1.Fields("id_venda").Value
                    End If

                End If


                ' status, desativado and conferido are written as the literal '0'. The nine ?
                ' placeholders are filled in order by the nine values passed below.
                sql = "insert into ped_romaneio (data,pedido,ean,status,desativado,cadastro_id,descricao,conferido,fornecedor,cliente,romaneio,chave_unica ) values (?, ?, ?, '0', '0', ?, ?, '0', ?, ?, ?, ?)"
                ' Mid keeps at most the first 200 characters of the description. ean comes from
                ' Cells(9) and romaneio from Cells(1), the same two cells that make up the key.
                Novo_Comando(sql, Format(dt_data_emissao.Value, "yyyy/MM/dd"), CStr(vPed), dbg_itens.Rows(i).Cells(9).Value, vUsuario, Mid(dbg_itens.Rows(i).Cells(5).Value, 1, 200), cmb_fornecedor.Text, vPesquisa3, dbg_itens.Rows(i).Cells(1).Value, vChave).Execute()


            End If
        Next

    End Sub

    ''' <summary>
    ''' Creates one ped_romaneio row per package rather than per grid line. For k from 1 up to the
    ''' volume count it derives a package code that serves as both ean and chave_unica. Example:
    ''' romaneio "456" and k = 3 give "99" &amp; "456" &amp; "0000003" = "994560000003". Every
    ''' package in a run shares txt_numero_pedido_celmar as its pedido and gets the same client
    ''' lookup.
    ''' </summary>
    Private Sub Salvar_Celmar()

        Dim vPed As String
        Dim xPad As String
        ' k starts at 1, so the package suffixes run from 0000001 up to the volume count. A count
        ' of 0, or an empty box, inserts nothing.
        Dim k As Integer = 1

        ' Set once for the whole loop: a failing statement is skipped and the loop carries on with
        ' the next one.
        On Error Resume Next

        ' Val takes the leading number of the text, so "3 volumes" runs k = 1, 2 and 3.
        While k <= Val(txt_volume_celmar.Text)

            xPad = CStr(k)

            vPed = "99" & txt_romaneio_celmar.Text & xPad.PadLeft(7, "0")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Novo_Comando("Select * from ped_romaneio where chave_unica = ?", vPed), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then

                ' A package whose order no sale holds is stored with no client.
                vPesquisa3 = ""
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The lookup uses the panel's order number rather than a grid cell, so it repeats
                ' with the same result for each package.
                TBPesq.Open(Novo_Comando("Select * from venda_b where numero_pedido_fornecedor = ?", txt_numero_pedido_celmar.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()

                    TBPesq1 = New ADODB.Recordset
                    TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq1.Open(Novo_Comando("Select * from venda_a where id_venda = ?", TBPesq.Fields("id_venda").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


                    ' The client name is read only when a venda_a header exists; otherwise it
                    ' stays empty.
                    If TBPesq1.RecordCount > 0 Then
                        TBPesq1.MoveFirst()
                        vPesquisa3 = TBPesq1.Fields("razao_social").Value
                        xPad = TBPesq1.Fields("id_venda").Value
                    End If
                End If

                ' descricao is written empty. The eight ? placeholders take the eight values
                ' below, with vPed passed twice: once as ean and once as chave_unica.
                sql = "insert into ped_romaneio (data,pedido,ean,status,desativado,cadastro_id,descricao,conferido,fornecedor,cliente,romaneio,chave_unica) values (?, ?, ?, '0', '0', ?, '', '0', ?, ?, ?, ?)"
                Novo_Comando(sql, Format(dt_data_emissao.Value, "yyyy/MM/dd"), txt_numero_pedido_celmar.Text, vPed, vUsuario, cmb_fornecedor.Text, vPesquisa3, txt_romaneio_celmar.Text, vPed).Execute()
            Else
                ' A package that is already stored is not inserted again. Instead its descricao is
                ' set to empty, so rerunning with the same romaneio still leaves one row per
                ' package.
                TB.MoveFirst()
                Dim vDescri As String = TB.Fields("descricao").Value
                vDescri = ""
                Novo_Comando("update ped_romaneio set descricao = ? where chave_unica = ?", vDescri, vPed).Execute()
            End If
            k = k + 1
        End While

        ' Hiding the panel ends the panel entry. It reopens the next time the supplier box loses
        ' focus with that value selected.
        pnl_celmar.Visible = False
    End Sub

    ''' <summary>
    ''' Writes one tbl_ncm row per grid row without any existence lookup, so saving the same file
    ''' twice stores each rate twice. Columns are taken out of order: Cells(3) is the description
    ''' (cut to 200 characters), 0 the NCM code, 4 the federal tax, 6 the state tax, 7 the municipal
    ''' tax and 5 the import tax.
    ''' </summary>
    Private Sub Salvar_NCM()

        Dim contador As Integer = dbg_itens.RowCount - 1

        For i = 0 To contador

            On Error Resume Next
            If dbg_itens.Rows(i).IsNewRow Then Continue For

            'inseri dados na tabela tbl_ncm
            sql = "insert into tbl_ncm (descricao,ncm,imposto_federal,imposto_estadual,imposto_municipal,imposto_importados ) values (?, ?, ?, ?, ?, ?)"
            ' Rates arrive with decimal commas and are sent with dots, so "12,5" becomes "12.5".
            Novo_Comando(sql, Mid(dbg_itens.Rows(i).Cells(3).Value, 1, 200), dbg_itens.Rows(i).Cells(0).Value, Replace(dbg_itens.Rows(i).Cells(4).Value, ",", "."), Replace(dbg_itens.Rows(i).Cells(6).Value, ",", "."), Replace(dbg_itens.Rows(i).Cells(7).Value, ",", "."), Replace(dbg_itens.Rows(i).Cells(5).Value, ",", ".")).Execute()

        Next

    End Sub

    ''' <summary>
    ''' The key here is Cells(0) &amp; supplier text &amp; Cells(3). A row is inserted only when
    ''' that key is new and Cells(0) matches a venda_b supplier order number, so lines with no sale
    ''' are dropped. pedido is the matched id_venda, ean is Cells(3), the description is the first
    ''' 200 characters of Cells(8), and romaneio is Cells(0).
    ''' </summary>
    Private Sub Salvar_Kless()

        Dim contador As Integer = dbg_itens.RowCount - 1

        For i = 0 To contador

            On Error Resume Next
            If dbg_itens.Rows(i).IsNewRow Then Continue For

            Dim vChave As String = dbg_itens.Rows(i).Cells(0).Value & cmb_fornecedor.Text & dbg_itens.Rows(i).Cells(3).Value

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Novo_Comando("Select * from ped_romaneio where chave_unica = ?", vChave), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then


                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPesq.Open(Novo_Comando("Select * from venda_b where numero_pedido_fornecedor = ?", dbg_itens.Rows(i).Cells(0).Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()

                    TBPesq1 = New ADODB.Recordset
                    TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq1.Open(Novo_Comando("Select * from venda_a where id_venda = ?", TBPesq.Fields("id_venda").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    TBPesq1.MoveFirst()
                    ' vPesquisa3 is not reset between rows, but it reaches an insert only right
                    ' after being set here.
                    vPesquisa3 = TBPesq1.Fields("razao_social").Value


                    sql = "insert into ped_romaneio (data,pedido,ean,status,desativado,cadastro_id,descricao,conferido,fornecedor,cliente,romaneio,chave_unica ) values (?, ?, ?, '0', '0', ?, ?, '0', ?, ?, ?, ?)"
                    Novo_Comando(sql, Format(dt_data_emissao.Value, "yyyy/MM/dd"), TBPesq1.Fields("id_venda").Value, dbg_itens.Rows(i).Cells(3).Value, vUsuario, Mid(dbg_itens.Rows(i).Cells(8).Value, 1, 200), cmb_fornecedor.Text, vPesquisa3, dbg_itens.Rows(i).Cells(0).Value, vChave).Execute()

                End If


            End If
        Next


    End Sub

    ''' <summary>
    ''' Inserts each grid row whose key is new and whose Cells(0) names a sale. It stores the
    ''' matched id_venda as pedido, Cells(9) as ean, the first 200 characters of Cells(5) as the
    ''' description and Cells(1) as romaneio.
    ''' </summary>
    Private Sub Salvar_MyHome()


        Dim contador As Integer = dbg_itens.RowCount - 1

        For i = 0 To contador

            On Error Resume Next
            If dbg_itens.Rows(i).IsNewRow Then Continue For

            ' MyHome uses the same key columns as K1 (1 and 9). Unlike K1, it skips rows with no
            ' matching sale.
            Dim vChave As String = dbg_itens.Rows(i).Cells(1).Value & cmb_fornecedor.Text & dbg_itens.Rows(i).Cells(9).Value

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Novo_Comando("Select * from ped_romaneio where chave_unica = ?", vChave), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then


                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPesq.Open(Novo_Comando("Select * from venda_b where numero_pedido_fornecedor = ?", dbg_itens.Rows(i).Cells(0).Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()

                    TBPesq1 = New ADODB.Recordset
                    TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq1.Open(Novo_Comando("Select * from venda_a where id_venda = ?", TBPesq.Fields("id_venda").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    TBPesq1.MoveFirst()
                    vPesquisa3 = TBPesq1.Fields("razao_social").Value


                    sql = "insert into ped_romaneio (data,pedido,ean,status,desativado,cadastro_id,descricao,conferido,fornecedor,cliente,romaneio,chave_unica ) values (?, ?, ?, '0', '0', ?, ?, '0', ?, ?, ?, ?)"
                    Novo_Comando(sql, Format(dt_data_emissao.Value, "yyyy/MM/dd"), TBPesq1.Fields("id_venda").Value, dbg_itens.Rows(i).Cells(9).Value, vUsuario, Mid(dbg_itens.Rows(i).Cells(5).Value, 1, 200), cmb_fornecedor.Text, vPesquisa3, dbg_itens.Rows(i).Cells(1).Value, vChave).Execute()

                End If


            End If

        Next

    End Sub


    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Limpar_Formulario()
    End Sub

    ''' <summary>
    ''' Resets the supplier, the path and the grid, and the F5 key reaches it too. The panel and its
    ''' boxes keep their values.
    ''' </summary>
    Private Sub Limpar_Formulario()

        cmb_fornecedor.Text = ""
        txt_arquivo.Text = ""
        ' Unbinding comes first because Rows.Clear on a grid bound to a data source throws
        ' InvalidOperationException.
        dbg_itens.DataSource = Nothing
        ' The old table goes with the grid's rows (a load also starts a fresh one of its own).
        dt = New DataTable
        dbg_itens.Rows.Clear()

    End Sub


    ''' <summary>
    ''' F2 runs the same save as bt_salvar but leaves the form open and the button enabled. F5
    ''' clears the form and Escape closes it.
    ''' </summary>
    Private Sub frm_cad_importar_romaneio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        Else
            If e.KeyCode = Keys.F5 Then
                Limpar_Formulario()
            Else
                If e.KeyCode = Keys.Escape Then
                    Me.Close()
                End If
            End If
        End If


    End Sub

    Private Sub frm_cad_importar_romaneio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts as Tab: Handled stops the character from reaching the focused control, and
        ' the sent Tab moves focus to the next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Cancels the panel entry by clearing the romaneio and volume boxes and hiding the panel.
    ''' txt_numero_pedido_celmar keeps its text.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        txt_romaneio_celmar.Text = ""
        txt_volume_celmar.Text = ""
        pnl_celmar.Visible = False
    End Sub

    Private Sub cmb_fornecedor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Saves the packages straight from the panel, without going through Rotina_Salvar or closing
    ''' the form. Salvar_Celmar hides the panel when it finishes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Salvar_Celmar()

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    ''' <summary>
    ''' Builds a text command on Conexao and appends one input parameter per value, in order, so the
    ''' values fill the ? placeholders from left to right; the caller then opens or executes the
    ''' command. Every value is sent as adVarChar text: Nothing or DBNull becomes "", and anything
    ''' else goes through CStr, so the callers format dates before passing them.
    ''' </summary>
    Private Function Novo_Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        For Each valor As Object In valores
            Dim textoValor As String = If(valor Is Nothing OrElse IsDBNull(valor), "", CStr(valor))
            ' The parameter size is the text length, but never less than 1: "" is declared with
            ' size 1 and "1523" with size 4.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, textoValor.Length), textoValor))
        Next
        Return cmd
    End Function
End Class
