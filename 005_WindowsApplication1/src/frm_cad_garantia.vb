''' <summary>
''' Edits one warranty text kept in the garantia table. Load copies the first row's garantia value
''' into txt_garantia, and saving by button or F2 runs Rotina_Gravar. Rotina_Gravar checks whether
''' the table has rows, updates or inserts through Executar_Comando, then clears the box and closes
''' the form. Load and Rotina_Gravar each open and close the shared TB recordset on Conexao.
''' </summary>
Public Class frm_cad_garantia

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        txt_garantia.Text = ""
    End Sub


    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Gravar()

    End Sub

    Private Sub frm_cad_garantia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Gravar()
        ElseIf e.KeyCode = Keys.F5 Then
            txt_garantia.Text = ""
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()

        End If
    End Sub

    Private Sub frm_cad_garantia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from garantia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The client-side cursor fetches every row, so RecordCount gives a real count here.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_garantia.Text = TB.Fields("garantia").Value
        End If
        TB.Close()
    End Sub

    Private Sub Rotina_Gravar()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from garantia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' With no WHERE clause, this sets garantia on every row, not only the first.
            sql = "update garantia set garantia = ?"
            Executar_Comando(sql, txt_garantia.Text)
        Else
            sql = "insert into garantia (garantia) values (?)"
            Executar_Comando(sql, txt_garantia.Text)
        End If
        TB.Close()

        txt_garantia.Text = ""
        Me.Close()
    End Sub

    Private Sub Executar_Comando(ByVal comando As String, ByVal valor As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando
        ' The size is at least 1, so empty text still gets a valid length: "" gives 1 and "12
        ' meses" gives 8.
        cmd.Parameters.Append(cmd.CreateParameter("garantia", ADODB.DataTypeEnum.adLongVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        cmd.Execute()
    End Sub
End Class
