''' <summary>
''' Edits one contract text kept in the contrato table. On load, the first row's value fills
''' txt_contrato. Saving writes the box back, updating when rows exist or inserting when the table
''' is empty. Both steps open the shared recordset TB on Conexao only to count rows and then close
''' it, while the write goes through a parameterized command. Saving then clears the box and closes
''' the form.
''' </summary>
Public Class frm_cad_contrato

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        txt_contrato.Text = ""
    End Sub

    Private Sub frm_cad_contrato_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Gravar()
        ElseIf e.KeyCode = Keys.F5 Then
            txt_contrato.Text = ""
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_contrato_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TB = New ADODB.RecordsetClass
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from contrato", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' An empty table leaves the box blank, so a later save takes the insert path.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_contrato.Text = TB.Fields("contrato").Value
        End If
        TB.Close()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Gravar()
    End Sub

    Private Sub Rotina_Gravar()
        TB = New ADODB.RecordsetClass
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from contrato", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The update has no WHERE clause, so it sets the column on every existing row.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            sql = "update contrato set contrato = ?"
            Executar_Sql(sql, txt_contrato.Text)
        Else
            sql = "insert into contrato (contrato) values (?)"
            Executar_Sql(sql, txt_contrato.Text)
        End If
        TB.Close()
        txt_contrato.Text = ""
        Me.Close()
    End Sub

    Private Sub Executar_Sql(ByVal comando As String, ByVal texto As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        ' One input parameter fills the single ? placeholder, sized as text length plus one: "ABC"
        ' gives 4, and an empty box gives 1.
        cmd.Parameters.Append(cmd.CreateParameter("contrato", ADODB.DataTypeEnum.adLongVarWChar, ADODB.ParameterDirectionEnum.adParamInput, texto.Length + 1, texto))
        cmd.Execute()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
