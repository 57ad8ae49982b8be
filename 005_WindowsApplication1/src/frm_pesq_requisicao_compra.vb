' Lists purchase requisitions so the user can pick one and send its code back to another form. On
' load, Carregar_Requisicoes reads every row of requisicao_compra_a through the TB recordset and
' Conexao. It fills dbg_requisicoes and colors each row by its "comprado" cell. A double click
' copies column 0 of the current row into vPesquisa0 and into frm_cad_ordem_compra or
' frm_cad_requisicao_compra, as vNome_Formulario chooses, then closes.
Imports System.Data.OleDb
Imports ADODB

Public Class frm_pesq_requisicao_compra

    Private Sub frm_pesq_requisicao_compra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'linhas intercaladas
        dbg_requisicoes.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Requisicoes()
    End Sub
    Private Sub Carregar_Requisicoes()

        TB = New Recordset
        ' A client-side cursor makes RecordCount report the real number of rows, which the check
        ' below relies on; a server cursor can report -1, and then nothing would load.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from requisicao_compra_a order by produto_comprado", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Dim Linha As DataGridViewRow

            Do While Not TB.EOF
                Linha = New DataGridViewRow()
                ' CreateCells gives the row one cell per grid column, so cell indexes 0 to 6 must
                ' follow the column order of dbg_requisicoes.
                Linha.CreateCells(dbg_requisicoes)
                Linha.Cells(0).Value = TB.Fields("cod_requisicao").Value
                Linha.Cells(1).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                Linha.Cells(2).Value = TB.Fields("id_venda").Value
                Linha.Cells(3).Value = TB.Fields("nome").Value
                Linha.Cells(4).Value = Format(TB.Fields("data_maxima").Value, "dd/MM/yyyy")
                Linha.Cells(5).Value = TB.Fields("id_usuario").Value
                Linha.Cells(6).Value = TB.Fields("produto_comprado").Value
                dbg_requisicoes.Rows.Add(Linha)
                TB.MoveNext()
            Loop
            For f As Integer = 0 To (dbg_requisicoes.RowCount() - 1) Step 1
                ' Rows whose "comprado" value is neither "Não" nor "Sim" keep the default text
                ' color.
                If dbg_requisicoes.Rows(f).Cells("comprado").Value = "Não" Then
                    dbg_requisicoes.Rows(f).DefaultCellStyle.ForeColor = Color.Red
                ElseIf dbg_requisicoes.Rows(f).Cells("comprado").Value = "Sim" Then
                    dbg_requisicoes.Rows(f).DefaultCellStyle.ForeColor = Color.Green

                End If
            Next
        End If
        TB.Close()
    End Sub
    Private Sub dbg_requisicoes_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_requisicoes.CellDoubleClick

        ' Any other value, including an empty one, takes the requisition form branch.
        If vNome_Formulario = "frm_cad_ordem_compra" Then
            vPesquisa0 = dbg_requisicoes.Item(0, dbg_requisicoes.CurrentRow.Index).Value
            frm_cad_ordem_compra.txt_requisicao_compra.Text = vPesquisa0
            frm_cad_ordem_compra.txt_requisicao_compra.Focus()

            Me.Close()

        Else


            vPesquisa0 = dbg_requisicoes.Item(0, dbg_requisicoes.CurrentRow.Index).Value
            frm_cad_requisicao_compra.txt_cod_requisicao.Text = vPesquisa0
            frm_cad_requisicao_compra.txt_cod_requisicao.Focus()
            ' The code is placed in txt_cod_requisicao before Consultar_Requisição is called.
            frm_cad_requisicao_compra.Consultar_Requisição()

            Me.Close()
        End If


    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub

    Private Sub dbg_requisicoes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_requisicoes.CellContentClick

    End Sub


End Class
