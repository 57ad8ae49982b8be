''' <summary>
''' Looks up indicator credit records for a chosen client or architect and shows them in a grid with
''' per-status totals. On load and whenever the architect box changes, cmb_nome is refilled with
''' client or architect names and vTipoIndicador is set to "C" or "A" to match. Leaving the combo
''' resolves the typed or picked name to an id in txt_codigo. The search button then queries
''' controle_indicador by that id and type, fills dbg_creditos, sums three labels by status and
''' colours each row. Every query reuses the TB recordset and the Conexao connection, opening and
''' closing TB within the same method.
''' </summary>
Public Class frm_pesq_controle_indicador
    ''' <summary>
    ''' Holds "C" while cmb_nome lists clients and "A" while it lists architects, and is sent as the
    ''' tipo_indicador filter in the search.
    ''' </summary>
    Dim vTipoIndicador As String

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles bt_SAIR.Click
        Me.Close()
    End Sub

    Private Sub chk_arquiteto_CheckedChanged(sender As Object, e As EventArgs) Handles chk_arquiteto.CheckedChanged
        ' txt_codigo is cleared here, so a code from the other list is never searched with the
        ' new type.
        txt_codigo.Text = ""
        ' Unchecked means clients, matching the default set on form load.
        If chk_arquiteto.Checked = False Then
            cmb_nome.Items.Clear()
            Call Carregar_Cliente_Credito()
            vTipoIndicador = "C"
        Else
            cmb_nome.Items.Clear()
            Call Carregar_Arquiteto_Credito()
            vTipoIndicador = "A"
        End If
    End Sub

    Private Sub Carregar_Cliente_Credito()
        TB = New ADODB.Recordset
        ' With a client-side cursor ADO knows the row count, so the RecordCount check below is
        ' meaningful rather than the -1 a server-side cursor can report.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        ' An empty table leaves cmb_nome empty.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            While Not TB.EOF
                cmb_nome.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        ' TB is closed here so the next method can open a fresh recordset in the same field.
        TB.Close()
    End Sub

    Private Sub Carregar_Arquiteto_Credito()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' Architect names are loaded in alphabetical order, just as client names are ordered by
        ' razao_social.
        TB.Open("Select * from arquiteto order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            While Not TB.EOF
                cmb_nome.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Resolving the name when focus leaves the combo fills txt_codigo before the search button
    ''' reads it.
    ''' </summary>
    Private Sub cmb_nome_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome.LostFocus
        If chk_arquiteto.Checked = False Then
            Call Consultar_Codigo_Cliente_Credito()
        Else
            Call Consultar_Codigo_Arquiteto_Credito()
        End If
    End Sub
    Private Sub Consultar_Codigo_Cliente_Credito()

        ' An empty name clears the code without running a query.
        If cmb_nome.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from cliente where razao_social = ?"
            cmd.Parameters.Append(cmd.CreateParameter("razao_social", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, cmb_nome.Text))
            ' The ? placeholder is bound to the combo text, so only an exact name match finds a
            ' row and a partial name leaves txt_codigo empty.
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' With duplicate names, the first match wins. If nothing matches, txt_codigo is
                ' cleared.
                txt_codigo.Text = TB.Fields("id_cliente").Value


            Else
                txt_codigo.Text = ""
            End If
            TB.Close()

        Else
            txt_codigo.Text = ""
        End If

    End Sub

    Private Sub Consultar_Codigo_Arquiteto_Credito()

        If cmb_nome.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from arquiteto where nome = ?"
            cmd.Parameters.Append(cmd.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, cmb_nome.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' The architect id goes into the same txt_codigo that the search sends as
                ' id_cliente_1.
                txt_codigo.Text = TB.Fields("id_arquiteto").Value


            Else
                txt_codigo.Text = ""
            End If
            TB.Close()

        Else
            txt_codigo.Text = ""
        End If

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Dim linha As DataGridViewRow
        ' Totals and grid are reset first, so repeated searches never add onto earlier results.
        Label5.Text = "0,00"
        Label6.Text = "0,00"
        Label7.Text = "0,00"
        dbg_creditos.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' With no code, the grid stays empty and all three totals stay at zero.
        If txt_codigo.Text <> "" Then

            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            ' id_cliente_1 holds either a client or an architect id, and tipo_indicador tells the
            ' two apart.
            cmd.CommandText = "Select * from controle_indicador where id_cliente_1 = ? and tipo_indicador = ?"
            cmd.Parameters.Append(cmd.CreateParameter("id_cliente_1", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_codigo.Text))
            cmd.Parameters.Append(cmd.CreateParameter("tipo_indicador", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vTipoIndicador))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveFirst()
                vvalor1 = 0
                vvalor2 = 0
                vvalor3 = 0
                vvalor4 = 0
                vvalor5 = 0
                vvalor6 = 0

                While Not TB.EOF

                    vvalor3 = 0

                    'adicionando linha na DBGrid
                    linha = New DataGridViewRow
                    linha.CreateCells(dbg_creditos)
                    linha.Cells(0).Value = TB.Fields("id_venda_1").Value
                    linha.Cells(1).Value = Format(TB.Fields("data_venda_1").Value, "dd/MM/yyyy")
                    linha.Cells(2).Value = Format(TB.Fields("valor_credito").Value, "currency")
                    linha.Cells(3).Value = Format(TB.Fields("valor_credito_terceiro").Value, "currency")
                    linha.Cells(4).Value = Format(TB.Fields("pontos_utilizados").Value, "currency")
                    ' The row total is credit plus third-party credit minus points used, each cast
                    ' with CDec first. For example, 10 + 5 - 3 shows 12.
                    linha.Cells(5).Value = Format(CDec(TB.Fields("valor_credito").Value) + CDec(TB.Fields("valor_credito_terceiro").Value) - CDec(TB.Fields("pontos_utilizados").Value), "currency")
                    linha.Cells(6).Value = TB.Fields("status").Value

                    ' Status "0" and "1" rows add credit plus third-party credit to Label5 and
                    ' Label6, while status "2" adds only points used to Label7; any other status
                    ' adds to no label. For example, status-0 rows of 10+5 and 20+0 give Label5
                    ' 35. Each label's formatted text is read back with CDec before adding.
                    If TB.Fields("status").Value = "0" Then
                        Label5.Text = Format(CDec(Label5.Text) + CDec(TB.Fields("valor_credito").Value) + CDec(TB.Fields("valor_credito_terceiro").Value), "currency")
                    Else
                        If TB.Fields("status").Value = "1" Then
                            Label6.Text = Format(CDec(Label6.Text) + CDec(TB.Fields("valor_credito").Value) + CDec(TB.Fields("valor_credito_terceiro").Value), "currency")
                        Else
                            If TB.Fields("status").Value = "2" Then
                                Label7.Text = Format(CDec(Label7.Text) + CDec(TB.Fields("pontos_utilizados").Value), "currency")
                            End If
                        End If
                    End If
                    ' The row is added after the totals, whatever its status.
                    dbg_creditos.Rows.Add(linha)

                    TB.MoveNext()
                End While

            End If
            ' TB is closed only on the branch that opened it.
            TB.Close()
        End If


        ' Colouring runs after all rows are added and reads the status text in column 6: orange
        ' for "0", green for "1", red for "2", and other values keep the default colour.
        For i = 0 To dbg_creditos.RowCount - 1

            If dbg_creditos.Rows(i).Cells(6).Value = "0" Then
                dbg_creditos.Rows(i).DefaultCellStyle.ForeColor = Color.Orange
            Else
                If dbg_creditos.Rows(i).Cells(6).Value = "1" Then
                    dbg_creditos.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                Else
                    If dbg_creditos.Rows(i).Cells(6).Value = "2" Then
                        dbg_creditos.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    End If
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' The form starts with the client list and type "C", matching the unchecked architect box.
    ''' </summary>
    Private Sub frm_pesq_controle_indicador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Carregar_Cliente_Credito()
        vTipoIndicador = "C"
    End Sub
End Class
