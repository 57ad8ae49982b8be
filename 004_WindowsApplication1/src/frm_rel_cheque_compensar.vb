Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frm_rel_cheque_compensar

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' KeyPreview is set on the form, so F4 and Esc reach here even while a date picker or the
    ''' combo has focus.
    ''' </summary>
    Private Sub frm_rel_cheque_compensar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Variavel de tecla: e
        If e.KeyCode = Keys.F4 Then
            'Formulário de saida do relatório
            frm_rel_cheque_compensar_mostra.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_rel_cheque_compensar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        'Variavel de tecla: e
        'Fazendo que apertando o enter fique como a tecla TAb
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Marking the key handled keeps Enter from reaching the focused control; the queued
            ' TAB then moves focus in TabIndex order: initial date, final date, account, Gerar.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_cheque_compensar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Conta_Corrente()
        'Mostrar o nome do titular associado ao numero da conta
        lbl_conta_corrente.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the combo with every id_conta; the user may also type an id, which the LostFocus
    ''' lookup then checks.
    ''' </summary>
    Private Sub Carregar_Conta_Corrente()
        'Iniciando a variavel do tipo recordset para rodar a consulta.
        TB = New ADODB.Recordset
        'Adiciona no campo da tabela o resultado das variaveis de pesquisa.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The client-side cursor is set before Open so RecordCount holds the real row count rather
        ' than -1.
        TB.Open("Select * from conta_corrente", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        'Se a quantidade de registros for maior que zero, assim existe, mas pode não bater com o exato da exporta
        If TB.RecordCount > 0 Then
            'vai para o primeiro registro
            TB.MoveFirst()
            'enquando o registro se estende, faça...
            Do While Not TB.EOF = True
                cmb_conta_corrente.Items.Add(TB.Fields("id_conta").Value)
                TB.MoveNext()
            Loop
        End If
        'Fecha a variavel recordset.
        TB.Close()
    End Sub

    Private Sub cmb_conta_corrente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_conta_corrente.LostFocus
        ' A blank account skips the lookup; the report then covers every account.
        If Not cmb_conta_corrente.Text = "" Then
            TB = New ADODB.Recordset
            'Adiciona no campo da tabela o resultado das variaveis de pesquisa.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from conta_corrente where id_conta = ?"
            ' The typed id goes in as a parameter, so quotes in it cannot change the SQL.
            cmd.Parameters.Append(cmd.CreateParameter("id_conta", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, cmb_conta_corrente.Text))
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            'Se a quantidade de registros for maior que zero, assim existe, mas pode não bater com o exato da exporta
            If TB.RecordCount > 0 Then
                'vai para o primeiro registro
                TB.MoveFirst()
                lbl_conta_corrente.Text = TB.Fields("nome_titular").Value
            Else
                'msg de erro.
                MsgBox("Conta não encontrada.", MsgBoxStyle.Information, "Informação.")
                'seleciona o campo com erro.
                cmb_conta_corrente.Focus()
                ' On a miss the typed text stays in the combo, so the report would still filter on
                ' it.
                lbl_conta_corrente.Text = ""
            End If
            'Fecha a variavel recordset.
            TB.Close()
        End If
    End Sub
    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        frm_rel_cheque_compensar_mostra.Show()
    End Sub
End Class
