''' <summary>
''' Lets the user view and save one warranty text held in the garantia table. Load copies the first
''' row's garantia value into the text box. Saving, by button or F2, checks whether the table has
''' rows, updates or inserts through Executar_Sql, then clears the box and closes the form.
''' Rotina_Gravar must set the shared sql variable before calling Executar_Sql, which runs that
''' statement with the box content as its only parameter.
''' </summary>
Public Class frm_cad_garantia

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        txt_garantia.Text = ""
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Gravar()
    End Sub

    Private Sub frm_cad_garantia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Gravar()
        ElseIf e.KeyCode = Keys.F5 Then
            txt_garantia.Text = ""
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_garantia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from garantia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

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

        ' Existing rows lead to an update and only an empty table gets an insert, so saving never
        ' adds a second row.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' With no WHERE clause, every row's garantia is overwritten.
            sql = "update garantia set garantia = ?"
            Executar_Sql(txt_garantia.Text)
        Else
            sql = "insert into garantia (garantia) values (?)"
            Executar_Sql(txt_garantia.Text)
        End If

        TB.Close()

        txt_garantia.Text = ""

        Me.Close()

    End Sub

    Private Sub Executar_Sql(ByVal texto As String)

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' The parameter size is the text length, but never below 1, so an empty box still gives a
        ' valid size: "" yields 1 and "abc" yields 3.
        cmd.Parameters.Append(cmd.CreateParameter("garantia", ADODB.DataTypeEnum.adLongVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(texto)), texto))
        cmd.Execute()

    End Sub

End Class
