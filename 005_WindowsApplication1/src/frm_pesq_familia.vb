Public Class frm_pesq_familia


    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Call Close()
    End Sub

    Private Sub frm_pesq_familia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' KeyPreview is on, so Escape reaches the form even when the grid has focus.
        If e.KeyCode = Keys.Escape Then Call Close()

    End Sub

    Private Sub frm_pesq_familia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        With Me
            ' Replaces the designer's Maximized and Manual settings, so changing those in the
            ' designer has no effect.
            .WindowState = FormWindowState.Normal
            .StartPosition = FormStartPosition.CenterParent
        End With

        'MÉTODO PARA MONTAR UMA GRID COM CORES ALTERNADAS
        dbg_familia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' 100 + 482 = 582 pixels, which fits inside the 590-pixel grid because row headers are
        ' hidden.
        dbg_familia.Columns(0).Width = 100
        dbg_familia.Columns(1).Width = 482

        'PARA QUE LOGO AO ABRIR O FORMULÁRIO JÁ CARREGAR OS DADOS.
        Call Carregar_Grid()
    End Sub

    ''' <summary>
    ''' Clears the rows first, so calling this again reloads instead of duplicating rows. Conexao
    ''' must already be open.
    ''' </summary>
    Private Sub Carregar_Grid()

        '**APAGANDO TODOS OS DADOS DA GRID
        dbg_familia.Rows.Clear()

        'Cria o recordset.
        TB = New ADODB.Recordset
        ' A client-side cursor is needed for RecordCount to hold the real row count; with a
        ' server-side cursor it can be -1, and the check below would leave the grid empty.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        'Abre o recordset
        TB.Open("Select * from familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic,
        ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then 'Se tiver pelo menos 1 registro.

            'Vai no primeiro registro do banco de dados para iniciar a leitura.
            TB.MoveFirst()

            'Cada loop desse é um registro lido no banco de dados.
            'Pedido para o loop continuar até o final do banco de dados.
            Do Until TB.EOF = True

                'Cria uma linha vazia na grid
                Dim Row As New DataGridViewRow

                'Método para criar as células da linha conforme as colunas da grid
                Row.CreateCells(dbg_familia)

                'COMANDOS PARA PREENCHER AS COLUNAS DA GRID. Valor respectivo de cada coluna da tabela.
                '(NOME DA COLUNA DO BANCO DE DADOS, NÃO O TÍTULO EXIBIDO NO PROGRAMA!)
                Row.Cells(0).Value = TB.Fields("id_familia").Value
                Row.Cells(1).Value = TB.Fields("descricao_familia").Value

                'Carrega a linha inteira com as informações lidas no banco de dados
                dbg_familia.Rows.Add(Row)

                'Leitura do próximo registro
                TB.MoveNext()
            Loop
        End If

        'Fecha o recordset após a leitura.
        TB.Close()

    End Sub

    Private Sub dbg_familia_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_familia.CellMouseDoubleClick

        ' An empty grid leaves CurrentRow as Nothing, so nothing is sent back. A blank code, as on
        ' the new-entry row or the blank row Mono commits from it, is skipped the same way.
        If dbg_familia.CurrentRow Is Nothing OrElse CStr(dbg_familia(0, dbg_familia.CurrentRow.Index).Value) = "" Then Exit Sub

        ' vNome_Formulario must be set by the opening screen; it picks which text box gets the
        ' code. Any unmatched value, including an empty one, falls through to the family
        ' registration screen.
        If vNome_Formulario = "frm_rel_lista_preco_inicial" Then

            ' Column 0 holds id_familia, the code that is sent back.
            vPesquisa0 = dbg_familia.Item(0, dbg_familia.CurrentRow.Index).Value
            frm_rel_lista_preco.txt_familia_inicial.Text = vPesquisa0
            frm_rel_lista_preco.txt_familia_inicial.Focus()
            Call Close()

        ElseIf vNome_Formulario = "frm_rel_lista_preco_final" Then

            vPesquisa0 = dbg_familia.Item(0, dbg_familia.CurrentRow.Index).Value
            frm_rel_lista_preco.txt_familia_final.Text = vPesquisa0
            frm_rel_lista_preco.txt_familia_final.Focus()
            Call Close()

        ElseIf vNome_Formulario = "frm_rel_estoque_inicial" Then
            vPesquisa0 = dbg_familia.Item(0, dbg_familia.CurrentRow.Index).Value
            frm_rel_estoque.txt_familia_inicial.Text = vPesquisa0
            frm_rel_estoque.txt_familia_inicial.Focus()
            Call Close()
        ElseIf vNome_Formulario = "frm_rel_estoque_final" Then
            vPesquisa0 = dbg_familia.Item(0, dbg_familia.CurrentRow.Index).Value
            frm_rel_estoque.txt_familia_final.Text = vPesquisa0
            frm_rel_estoque.txt_familia_final.Focus()
            Call Close()
        ElseIf vNome_Formulario = "frm_rel_estoque_minimo_maximo_inicial" Then
            vPesquisa0 = dbg_familia.Item(0, dbg_familia.CurrentRow.Index).Value
            frm_rel_estoque_minimo_maximo.txt_familia_inicial.Text = vPesquisa0
            frm_rel_estoque_minimo_maximo.txt_familia_inicial.Focus()
            Call Close()
        ElseIf vNome_Formulario = "frm_rel_estoque_minimo_maximo_final" Then
            vPesquisa0 = dbg_familia.Item(0, dbg_familia.CurrentRow.Index).Value
            frm_rel_estoque_minimo_maximo.txt_familia_final.Text = vPesquisa0
            frm_rel_estoque_minimo_maximo.txt_familia_final.Focus()
            Call Close()
        Else
            vPesquisa0 = dbg_familia.Item(0, dbg_familia.CurrentRow.Index).Value
            frm_cad_familia.txt_codigo.Text = vPesquisa0
            frm_cad_familia.txt_codigo.Focus()
            Call Close()
        End If
    End Sub

    Private Sub dbg_familia_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_familia.CellContentClick

    End Sub
End Class
