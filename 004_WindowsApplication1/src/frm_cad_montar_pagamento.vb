' Builds a payment-setup screen that lists active employees in one grid and employee observations
' in another. Both grids are read through the shared ADODB recordset TB over the shared Conexao
' connection. Loading fills the employee grid first, then the observation grid, then resets the
' shared payment variables. Because of that order, the value captured into vPesquisa0 during
' loading is cleared again at the end. Double-clicking an employee cell reloads the observation
' grid, and Escape or the exit button closes the form.
Imports ADODB
Partial Public Class frm_cad_montar_pagamento

    Public Sub New()
        InitializeComponent()
        ' Wired here instead of with Handles. Adding Handles as well would run the reload twice
        ' per double-click.
        AddHandler dg_exibir_funcionarios.CellMouseDoubleClick, AddressOf dg_exibir_funcionarios_CellMouseDoubleClick
    End Sub

    Private Sub frm_cad_montar_pagamentos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_montar_pagamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dg_exibir_funcionarios.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Columns are addressed by position, so the designer must define at least three columns
        ' here and four on dbg_observacao, or Columns(n) throws.
        dg_exibir_funcionarios.Columns(0).Width = 100
        dg_exibir_funcionarios.Columns(1).Width = 350
        dg_exibir_funcionarios.Columns(2).Width = 50

        dbg_observacao.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_observacao.Columns(0).Width = 60
        dbg_observacao.Columns(1).Width = 80
        dbg_observacao.Columns(2).Width = 80
        dbg_observacao.Columns(3).Width = 280

        ' Carregar_Obs_Funcionario reads the current employee row, so the employee grid must be
        ' filled first.
        Call Carregar_Grid_Funcionario()
        Call Carregar_Obs_Funcionario()
        Call Zerar_Variaveis_Pagamento()
    End Sub

    ''' <summary>
    ''' Resets every shared search string and payment amount to an empty or zero starting state
    ''' before a new payment is put together.
    ''' </summary>
    Private Sub Zerar_Variaveis_Pagamento()

        vPesquisa0 = ""
        vPesquisa1 = ""
        vPesquisa2 = ""
        vPesquisa3 = ""
        vSalario_Usuario = 0
        vComplemento_Usuario = 0
        vSalario_Familia = 0
        vVale_Refeicao = 0
        vVale_Transporte = 0
        vVale_Combustivel = 0
        vPlano_Saude = 0
        vSeguro_Vida = 0
        vValor_Hora_Extra_50 = 0
        vValor_Hora_Extra_100 = 0
        vValor_Vale = 0
        vValor_Credito_Salario = 0
        vValor_Debito_Salario = 0
        vValor_Geral_Salario = 0
        vValor_Comissao = 0
        vCota_Venda = 0
        vValor_Comissao = 0

    End Sub
    Private Sub Carregar_Grid_Funcionario()

        dg_exibir_funcionarios.Rows.Clear()
        ' The label doubles as the filter value. It holds "Sim" while the query is built, so only
        ' rows with funcionario_ativo = 'Sim' are loaded, and it is blanked again once the grid is
        ' filled.
        lbl_funcionario_ativo.Text = "Sim"

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the real row count, which the check below
        ' relies on. With no rows the loop is skipped and only Close runs.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where funcionario_ativo = '" & lbl_funcionario_ativo.Text & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            While TB.EOF = False

                Dim row As New DataGridViewRow
                row.CreateCells(dg_exibir_funcionarios)
                row.Cells(0).Value = TB.Fields("id_usuario").Value
                row.Cells(1).Value = TB.Fields("nome").Value
                ' Only the id and name cells are filled, so the third column stays empty.
                dg_exibir_funcionarios.Rows.Add(row)

                TB.MoveNext()
            End While
        End If
        TB.Close()
        lbl_funcionario_ativo.Text = ""

    End Sub

    Private Sub Carregar_Obs_Funcionario()

        dbg_observacao.Rows.Clear()

        ' CurrentRow is Nothing when the employee grid has no rows, and then vPesquisa0 keeps its
        ' previous value.
        If dg_exibir_funcionarios.CurrentRow IsNot Nothing Then
            vPesquisa0 = CStr(dg_exibir_funcionarios.Item(0, dg_exibir_funcionarios.CurrentRow.Index).Value)
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' Lists every row of observacao_usuario sorted by nome_usuario. The cells take internal
        ' code, registration date, user id and observation text in that order.
        TB.Open("Select * from observacao_usuario order by nome_usuario", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            While TB.EOF = False

                Dim row As New DataGridViewRow
                row.CreateCells(dbg_observacao)
                row.Cells(0).Value = TB.Fields("cod_interno").Value
                row.Cells(1).Value = TB.Fields("data_cadastro").Value
                row.Cells(2).Value = TB.Fields("id_usuario").Value
                row.Cells(3).Value = TB.Fields("observacao").Value
                dbg_observacao.Rows.Add(row)

                TB.MoveNext()
            End While
        End If
        ' TB is closed here because the same shared recordset variable is reassigned by the next
        ' loader.
        TB.Close()

    End Sub

    Private Sub bt_exibir_funcionarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_exibir_funcionarios.Click

    End Sub


    Private Sub dg_exibir_funcionarios_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Call Carregar_Obs_Funcionario()
    End Sub

    Private Sub dg_exibir_funcionarios_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_exibir_funcionarios.CellContentClick

    End Sub
End Class
