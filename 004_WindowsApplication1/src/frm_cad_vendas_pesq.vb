''' <summary>
''' Lists sales from the venda_a table in a grid and lets the user pick one to hand back to another
''' form. On load every sale is shown; the search button reloads the grid with rows whose name, sale
''' id or budget id is greater than or equal to the typed text. In "Unico" mode only rows whose
''' id_usuario equals vUsuario are shown. Both loaders fill rows from the current record of the
''' shared recordset TB, so they must run while TB is open and positioned. A double-click writes the
''' chosen id into the form named by vNome_Formulario and closes this one.
''' </summary>
Public Class frm_cad_vendas_pesq

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_vendas_pesq_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_vendas_pesq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so Enter moves focus to the next
        ' control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_cad_vendas_pesq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        'DEFINE OS VALORES DAS COLUNAS DO GRID 
        dbg_pesquisa.Columns(0).Width = 85 ' CÓDIGO
        ' Column 3 (total) keeps its designer width.
        dbg_pesquisa.Columns(1).Width = 85 ' CÓDIGO
        dbg_pesquisa.Columns(2).Width = 550 ' nome
        dbg_pesquisa.Columns(4).Width = 90 ' data


        Carregar_Grid()

    End Sub

    Private Sub Carregar_Grid()
        dbg_pesquisa.Rows.Clear()


        TB = New ADODB.Recordset
        ' A client-side cursor gives an accurate RecordCount, which the check below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            ' MoveNext sits outside the user filter, so skipped rows still advance the cursor;
            ' otherwise the loop would never end.
            Do While TB.EOF = False
                If vAtend_Venda = "Unico" Then
                    If TB.Fields("id_usuario").Value = vUsuario Then
                        Carrega_Linha()
                    End If
                Else
                    Carrega_Linha()
                End If
                TB.MoveNext()


            Loop

        End If
        ' TB is closed here because the search handler creates a new one in the same variable.
        TB.Close()

    End Sub

    ''' <summary>
    ''' Builds one grid row from the current TB record: budget id, sale id, "client id-name", total
    ''' and sale date. On Error Resume Next lets a failing field skip its cell while the row is
    ''' still added.
    ''' </summary>
    Private Sub Carrega_Linha()
        On Error Resume Next
        Dim LINHA As System.Windows.Forms.DataGridViewRow = New System.Windows.Forms.DataGridViewRow()
        LINHA.CreateCells(dbg_pesquisa)

        '---------------------------
        LINHA.Cells(0).Value = TB.Fields("id_orcamento").Value
        LINHA.Cells(1).Value = TB.Fields("id_venda").Value
        LINHA.Cells(2).Value = TB.Fields("id_cliente").Value & "-" & TB.Fields("razao_social").Value
        ' "####0.00" gives two decimals and no grouping: 1234.5 becomes "1234.50" and 0.5 becomes
        ' "0.50".
        LINHA.Cells(3).Value = Microsoft.VisualBasic.Format(TB.Fields("total_geral").Value, "####0.00").ToString
        LINHA.Cells(4).Value = Microsoft.VisualBasic.Format(TB.Fields("data_venda").Value, "dd-MM-yyyy").ToString


        '------------------------------------

        dbg_pesquisa.Rows.Add(LINHA)

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Dim sqlpesquisa As String

        ' Both the search field and its text are required; otherwise nothing changes.
        If cmb_procurar_por.Text <> "" And txt_pesquisa.Text <> "" Then

            dbg_pesquisa.Rows.Clear()


            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            If cmb_procurar_por.Text = "Nome" Then ' razao social

                ' The >= comparison with ORDER BY lists every row from the typed value onward, so
                ' "MA" also returns names after "MA". Doubled quotes and backslashes keep the text
                ' inside the SQL literal.
                sqlpesquisa = "Select * from venda_a where razao_social >= '" + txt_pesquisa.Text.Replace("\", "\\").Replace("'", "''") + "' order by razao_social"
                TB.Open(sqlpesquisa, Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ElseIf cmb_procurar_por.Text = "Venda" Then ' id venda


                ' Pads to nine characters, so "123" becomes "000000123" for the quoted comparison.
                ' The padded value is also written back to the textbox.
                txt_pesquisa.Text = txt_pesquisa.Text.PadLeft(9, "0")

                sqlpesquisa = "Select * from venda_a where id_venda >= '" + txt_pesquisa.Text.Replace("\", "\\").Replace("'", "''") + "' order by id_venda"
                TB.Open(sqlpesquisa, Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ElseIf cmb_procurar_por.Text = "Orçamento" Then
                txt_pesquisa.Text = txt_pesquisa.Text.PadLeft(9, "0")

                sqlpesquisa = "Select * from venda_a where id_orcamento >= '" + txt_pesquisa.Text.Replace("\", "\\").Replace("'", "''") + "' order by id_orcamento"
                TB.Open(sqlpesquisa, Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Else
                ' For an unknown option the grid is already cleared and TB is left unopened.
                Exit Sub
            End If

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                Do While TB.EOF = False
                    If vAtend_Venda = "Unico" Then
                        If TB.Fields("id_usuario").Value = vUsuario Then
                            Carrega_Linha_Pesquisa()
                        End If
                    Else
                        Carrega_Linha_Pesquisa()
                    End If

                    TB.MoveNext()


                Loop

            End If
            TB.Close()


        End If
    End Sub

    ''' <summary>
    ''' Same column layout as Carrega_Linha, but without On Error Resume Next, so a bad field raises
    ''' an error out of the search.
    ''' </summary>
    Private Sub Carrega_Linha_Pesquisa()
        Dim LINHA As System.Windows.Forms.DataGridViewRow = New System.Windows.Forms.DataGridViewRow()
        LINHA.CreateCells(dbg_pesquisa)

        '---------------------------
        LINHA.Cells(0).Value = TB.Fields("id_orcamento").Value
        LINHA.Cells(1).Value = TB.Fields("id_venda").Value
        LINHA.Cells(2).Value = TB.Fields("id_cliente").Value & "-" & TB.Fields("razao_social").Value
        LINHA.Cells(3).Value = Microsoft.VisualBasic.Format(TB.Fields("total_geral").Value, "####0.00").ToString
        LINHA.Cells(4).Value = Microsoft.VisualBasic.Format(TB.Fields("data_venda").Value, "dd-MM-yyyy").ToString


        '------------------------------------

        dbg_pesquisa.Rows.Add(LINHA)
    End Sub

    Private Sub dbg_pesquisa_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_pesquisa.CellMouseDoubleClick
        ' Ignores a double-click when no row is selected.
        If dbg_pesquisa.CurrentRow Is Nothing Then Exit Sub
        If vNome_Formulario = "rel_custo_adicional" Then
            ' Column 1 holds id_venda.
            vPesquisa0 = dbg_pesquisa(1, dbg_pesquisa.CurrentRow.Index).Value
            frm_rel_custo_adicional.txt_id_venda.Text = vPesquisa0
            Me.Close()
            frm_rel_custo_adicional.txt_id_venda.Focus()
        Else
            If vNome_Formulario = "frm_cad_vendas_pesq" Then
                vPesquisa0 = dbg_pesquisa(1, dbg_pesquisa.CurrentRow.Index).Value
                frm_cad_controle_montagem.txt_id_venda.Text = vPesquisa0
                Me.Close()
                ' Clears the shared value once the sale id has been handed to the assembly-control
                ' form.
                vPesquisa0 = ""
            Else
                ' By default column 0 (budget id) is sent to the sales form, which then reloads
                ' itself through Atualizar_Form_Venda.
                vPesquisa0 = dbg_pesquisa(0, dbg_pesquisa.CurrentRow.Index).Value
                frm_cad_vendas.txt_id_orcamento.Text = vPesquisa0
                frm_cad_vendas.Atualizar_Form_Venda()

                Me.Close()
            End If

        End If
    End Sub


    Private Sub dbg_pesquisa_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub
End Class
