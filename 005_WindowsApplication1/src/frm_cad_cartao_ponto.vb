''' <summary>
''' Windows form for monthly time cards: it creates blank daily punch rows for a range of active
''' users, lets one user's rows be searched, edited in a grid and saved back, recalculates worked,
''' normal, extra and owed time for a month, and totals one user's balance before opening a report
''' form. Database work goes through ADODB recordsets on the shared Conexao connection, and the
''' shared TB and TBPesq recordset variables are reused by each handler. Rows in cartaoponto are
''' identified by codigo, the day written as ddMMyyyy, together with id_usuario, and the generation,
''' recalculation and holiday passes all depend on that format. The intended order is to generate
''' rows, fill punches in the grid and save, run the recalculation, and then print, because each
''' step reads values the earlier one stored. Most text placed into SQL is first passed through
''' SqlTexto.
''' </summary>
Public Class frm_cad_cartao_ponto

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal. Nothing and DBNull become an empty
    ''' string, backslashes are doubled and single quotes are doubled, so a'b becomes a''b.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Reads hour:minute text, which may hold more than 24 hours, as a time span.
    ''' </summary>
    Private Function HoraTexto(ByVal valor As Object) As TimeSpan
        ' The first colon part is read as hours and the second as minutes, with seconds always
        ' zero, so "30:15" gives a span of 1 day, 6 hours and 15 minutes. The text needs at least
        ' two numeric parts separated by a colon; otherwise the indexing or CInt raises an error.
        Dim partes() As String = CStr(valor).Split(":"c)
        Return New TimeSpan(CInt(partes(0)), CInt(partes(1)), 0)
    End Function

    ''' <summary>
    ''' Creates one blank cartaoponto row per day of the chosen month for each active user whose id
    ''' falls between the two bounds. Users, month and year must all be filled in, and each check
    ''' stops the procedure with a message and moves focus to the empty field.
    ''' </summary>
    Private Sub bt_salvar_Click(sender As System.Object, e As System.EventArgs) Handles bt_salvar.Click
        If txt_usuario_inicial.Text = "" Then
            MsgBox("Informe usuário inicial.", 64 + 0, "Informação.")
            txt_usuario_inicial.Focus()
            Exit Sub
        ElseIf txt_usuario_final.Text = "" Then
            MsgBox("Informe usuário final.", 64 + 0, "Informação.")
            txt_usuario_final.Focus()
            Exit Sub
        ElseIf cmb_mes.Text = "" Then
            MsgBox("Informe o mês para processar.", 64 + 0, "Informação.")
            cmb_mes.Focus()
            Exit Sub
        Else
            ' Each month name gives vMes, used in codigo and in the date, and vQuantidade, the
            ' number of days to generate. The names must match the combo text exactly; for any
            ' other text both variables keep the values they already held.
            If cmb_mes.Text = "Janeiro" Then
                vMes = "01"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Fevereiro" Then
                vMes = "02"
                vQuantidade = "28"
            ElseIf cmb_mes.Text = "Março" Then
                vMes = "03"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Abril" Then
                vMes = "04"
                vQuantidade = "30"
            ElseIf cmb_mes.Text = "Maio" Then
                vMes = "05"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Junho" Then
                vMes = "06"
                vQuantidade = "30"
            ElseIf cmb_mes.Text = "Julho" Then
                vMes = "07"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Agosto" Then
                vMes = "08"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Setembro" Then
                vMes = "09"
                vQuantidade = "30"
            ElseIf cmb_mes.Text = "Outubro" Then
                vMes = "10"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Novembro" Then
                vMes = "11"
                vQuantidade = "30"
            ElseIf cmb_mes.Text = "Dezembro" Then
                vMes = "12"
                vQuantidade = "31"
            End If
            If cmb_ano.Text = "" Then
                MsgBox("Informe o ano a processar.", 64 + 0, "Informação.")
                cmb_ano.Focus()
                Exit Sub
            End If
            ' February gets a 29th day only when the chosen year is a leap year, so the year must
            ' be numeric text.
            If vMes = "02" AndAlso Date.IsLeapYear(CInt(cmb_ano.Text)) Then
                vQuantidade = 29
            End If
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The id bounds are placed in quotes, so the range is whatever the database comparison
            ' gives for that column. Only users marked funcionario_ativo = 'Sim' receive rows.
            TB.Open("Select * from usuario where id_usuario >= '" & SqlTexto(txt_usuario_inicial.Text) & "' and id_usuario <= '" & SqlTexto(txt_usuario_final.Text) & "' and funcionario_ativo = '" & "Sim" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Do While Not TB.EOF
                    ' The day counter restarts at 1 for each user, so every user gets days 1
                    ' through vQuantidade.
                    vContador = 1
                    Do While vContador <= vQuantidade
                        ' From here to the end of the procedure, any runtime error, such as a
                        ' failed insert, is skipped and execution continues with the next
                        ' statement, so one bad day does not stop the remaining days or users.
                        On Error Resume Next
                        ' Builds the day as dd/MM/yyyy text. It is then converted to a Date with
                        ' the current culture's parsing and written back as yyyy/MM/dd for the
                        ' data column.
                        vPesquisa0 = Format(vContador, "00") & "/" & vMes & "/" & cmb_ano.Text
                        ' codigo is day, month and year run together: day 5 of month 03 gives
                        ' "0503" followed by the year. All four punch times and horatrabalhada
                        ' start at 00:00, and faltou starts as "Nao", which the print totals
                        ' filter on.
                        sql = "insert into cartaoponto (codigo,id_usuario,nome_usuario,entrada01,saida01,entrada02,saida02,horatrabalhada,data,mes,ano,dia,id_empresa,faltou) values ('" & _
                        Format(vContador, "00") & vMes & cmb_ano.Text & "', '" & _
                        TB.Fields!id_usuario.Value & "','" & _
                        SqlTexto(TB.Fields!nome.Value) & "','" & _
                        "00:00" & "','" & _
                        "00:00" & "','" & _
                        "00:00" & "','" & _
                        "00:00" & "','" & _
                        "00:00" & "','" & _
                        Format(CType(vPesquisa0, Date), "yyyy/MM/dd") & "', " & _
                        "'" & cmb_mes.Text & "','" & cmb_ano.Text & "', '" & _
                        Format(vContador, "00") & "','" & SqlTexto(frm_menu.TXT_ID_EMPRESA.Text) & "','" & "Nao" & "')"
                        Conexao.Execute(sql)
                        vContador = vContador + 1
                    Loop
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            ' Shown even when no user matched the range and nothing was inserted.
            MsgBox("Fim de processo.", 0 + 0)
        End If
    End Sub

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the user name combo once when the form opens and colours every other grid row.
    ''' </summary>
    Private Sub frm_cad_cartao_ponto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CarregarUsuario()
        dbg_ponto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightSkyBlue
    End Sub

    ''' <summary>
    ''' Adds the name of each active user, sorted by name, to the combo. Calling it again would
    ''' append the names a second time, because the list is not cleared.
    ''' </summary>
    Private Sub CarregarUsuario()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where funcionario_ativo = '" & "Sim" & "' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_nome_usuario.Items.Add(TB.Fields!nome.Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' When the combo loses focus, the typed or chosen name is looked up exactly and txt_id_usuario
    ''' receives the id of the first matching user. If no user has that name, a message is shown and
    ''' the id box keeps its previous text.
    ''' </summary>
    Private Sub cmb_nome_usuario_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_nome_usuario.LostFocus
        If cmb_nome_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario where nome = '" & SqlTexto(cmb_nome_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_usuario.Text = TB.Fields!id_usuario.Value
            Else
                MsgBox("Usuário não encontrado", 64 + 0, "Informação.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_nome_usuario_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb_nome_usuario.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Loads one user's cartaoponto rows between the two picker dates into the grid. The dates are
    ''' sent as yyyy-MM-dd text. The grid is cleared only when rows are found, so an empty result
    ''' leaves the earlier rows on screen.
    ''' </summary>
    Private Sub bt_pesquisar_Click(sender As System.Object, e As System.EventArgs) Handles bt_pesquisar.Click
        If txt_id_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("select * from CartaoPonto where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "' and data >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Dim vLinha As DataGridViewRow
                dbg_ponto.Rows.Clear()
                Do While Not TB.EOF
                    ' A field that fails to read or format leaves that cell empty, and filling
                    ' continues with the rest of the row.
                    On Error Resume Next
                    vLinha = New DataGridViewRow
                    vLinha.CreateCells(dbg_ponto)
                    ' The cell order is date, the four punches as HH:mm:ss, observacao and codigo.
                    ' Button1 reads these same cells by column name, so grid columns 1 to 6 must
                    ' be named entrada01, saida01, entrada02, saida02, Observacao and codigo.
                    vLinha.Cells(0).Value = Format(TB.Fields!data.Value, "dd/MM/yyyy")
                    vLinha.Cells(1).Value = Format(TB.Fields!entrada01.Value, "HH:mm:ss")
                    vLinha.Cells(2).Value = Format(TB.Fields!saida01.Value, "HH:mm:ss")
                    vLinha.Cells(3).Value = Format(TB.Fields!entrada02.Value, "HH:mm:ss")
                    vLinha.Cells(4).Value = Format(TB.Fields!saida02.Value, "HH:mm:ss")
                    vLinha.Cells(5).Value = (TB.Fields!observacao.Value)
                    vLinha.Cells(6).Value = (TB.Fields!codigo.Value)

                    dbg_ponto.Rows.Add(vLinha)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        Else
            MsgBox("Escolha o usuário para pesquisa.", 64 + 0, "Informação.")
            Exit Sub
        End If
    End Sub

    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub txt_id_usuario_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_id_usuario.TextChanged

    End Sub

    ''' <summary>
    ''' Writes every grid row's punches and observation back to cartaoponto. Each row is matched by
    ''' the id in txt_id_usuario and the row's codigo cell, so the grid must still hold the rows
    ''' loaded for that same user.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        For i As Integer = 0 To dbg_ponto.RowCount - 1
            sql = "update CartaoPonto set entrada01 = '" & SqlTexto(dbg_ponto.Rows(i).Cells("entrada01").Value) & "', " & _
                        "saida01 = '" & SqlTexto(dbg_ponto.Rows(i).Cells("saida01").Value) & "', " & _
                        "entrada02 = '" & SqlTexto(dbg_ponto.Rows(i).Cells("entrada02").Value) & "'," & _
                        "saida02 = '" & SqlTexto(dbg_ponto.Rows(i).Cells("saida02").Value) & "', " & _
                        "observacao = '" & SqlTexto(dbg_ponto.Rows(i).Cells("Observacao").Value) & "' " & _
                        "where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "' and codigo = '" & SqlTexto(dbg_ponto.Rows(i).Cells("codigo").Value) & "'"
            Conexao.Execute(sql)
        Next
    End Sub


    ''' <summary>
    ''' Totals worked, extra and owed time for the chosen user over the picker range, stores the
    ''' totals and their balance on the usuario row, and then opens the report form. The six
    ''' accumulators are reset first because they are shared variables that keep values between
    ''' clicks.
    ''' </summary>
    Private Sub BT_IMPRIMIR_Click(sender As System.Object, e As System.EventArgs) Handles BT_IMPRIMIR.Click
        vHoraSomada = 0
        vHoraSomada1 = 0
        vHoraSomada2 = 0
        vMinutoSomado = 0
        vMinutoSomado1 = 0
        vMinutoSomado2 = 0
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only rows with faltou = 'Nao' are read, so days marked as absences add nothing. The date
        ' range is applied in code below rather than in this query.
        TB.Open("Select * from cartaoponto where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'" & " and faltou = '" & "Nao" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                If TB.Fields!data.Value >= Format(dt_data_inicial.Value, "dd-MM-yyyy") And TB.Fields!data.Value <= Format(dt_data_final.Value, "dd-MM-yyyy") Then
                    ' Each stored time is converted to a Date and only its hour and minute are
                    ' added, so seconds are dropped.
                    vHoraSomada = vHoraSomada + Hour(CType(TB.Fields!horatrabalhada.Value, Date))
                    vMinutoSomado = vMinutoSomado + Minute(CType(TB.Fields!horatrabalhada.Value, Date))
                    vHoraSomada1 = vHoraSomada1 + Hour(CType(TB.Fields!hora_extra.Value, Date))
                    vMinutoSomado1 = vMinutoSomado1 + Minute(CType(TB.Fields!hora_extra.Value, Date))
                    vHoraSomada2 = vHoraSomada2 + Hour(CType(TB.Fields!hora_devida.Value, Date))
                    vMinutoSomado2 = vMinutoSomado2 + Minute(CType(TB.Fields!hora_devida.Value, Date))
                    ' Moves a full hour out of the minutes. Each row adds at most 59 minutes and
                    ' the total stays below 60 after the carry, so one subtraction is enough: 50 +
                    ' 45 = 95 minutes becomes 1 hour and 35 minutes.
                    If vMinutoSomado >= 60 Then
                        vHoraSomada = vHoraSomada + 1
                        vMinutoSomado = vMinutoSomado - 60
                    End If
                    If vMinutoSomado1 >= 60 Then
                        vHoraSomada1 = vHoraSomada1 + 1
                        vMinutoSomado1 = vMinutoSomado1 - 60
                    End If
                    If vMinutoSomado2 >= 60 Then
                        vHoraSomada2 = vHoraSomada2 + 1
                        vMinutoSomado2 = vMinutoSomado2 - 60
                    End If
                End If
                TB.MoveNext()
            Loop
            ' Totals are written as hours:minutes without zero padding, for example 41:5, and
            ' hours can go beyond 24, which is why HoraTexto is used to read them back.
            vPesquisa0 = vHoraSomada & ":" & vMinutoSomado
            vPesquisa1 = vHoraSomada1 & ":" & vMinutoSomado1
            vPesquisa2 = vHoraSomada2 & ":" & vMinutoSomado2
            sql = "update usuario set hora_trabalhada = '" & vPesquisa0 & "', hora_extra = '" & vPesquisa1 & "', hora_devida = '" & vPesquisa2 & "' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'"
            Conexao.Execute(sql)
        End If
        TB.Close()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockUnspecified)
        If TB.RecordCount > 0 Then
            ' If HoraTexto fails on a missing or badly formed total, diferenca keeps its default
            ' of zero and status_hora is written as blank.
            On Error Resume Next
            TB.MoveFirst()
            Dim diferenca As TimeSpan
            ' The balance is extra minus owed. TimeSpan.ToString writes spans of a day or more as
            ' d.hh:mm:ss, so 30 hours is stored as 1.06:00:00, and a negative balance gets a
            ' leading minus sign.
            diferenca = HoraTexto(TB.Fields!hora_extra.Value).Subtract(HoraTexto(TB.Fields!hora_devida.Value))
            vPesquisa0 = diferenca.ToString()
            sql = "update usuario set diferenca_hora = '" & vPesquisa0 & "' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'"
            Conexao.Execute(sql)
            ' A positive balance marks the user Extra, a negative one Devedor, and an exact zero
            ' clears status_hora.
            If diferenca > TimeSpan.Zero Then
                sql = "update usuario set status_hora = '" & "Extra" & "' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'"
                Conexao.Execute(sql)
            ElseIf diferenca < TimeSpan.Zero Then
                sql = "update usuario set status_hora = '" & "Devedor" & "' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'"
                Conexao.Execute(sql)
            Else
                sql = "update usuario set status_hora = '" & "" & "' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'"
                Conexao.Execute(sql)
            End If
        End If
        TB.Close()

        ' The report form is shown as a child of the main MDI window after the usuario totals have
        ' been updated, because it reads them.
        frm_rel_cartao_ponto_mostra.MdiParent = frm_menu
        frm_rel_cartao_ponto_mostra.Show()

    End Sub

    ''' <summary>
    ''' Recalculates the month and year chosen in the combos for every active user, in three passes:
    ''' worked and normal hours per day, then extra or owed time per day, then the holiday override.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' These locals are Static, so their values carry over between rows and between clicks
        ' instead of starting from zero each time.
        Static data_data_inicial As Date
        Static data_data_final As Date
        Static data_data_inicial_1 As Date
        Static data_data_final_1 As Date
        Static data_horatrabalhada As Date
        Static data_hora_normal As Date
        Dim vID_USUARIO As String
        Dim data_diferenca As TimeSpan
        Dim data_diferenca1 As TimeSpan
        Dim data_diferenca02 As TimeSpan
        Dim data_diferenca3 As TimeSpan
        Dim diferenca1 As TimeSpan
        Dim vObservacao As String
        Dim vPesquisa4 As String
        Dim vDataFeriado As String

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from usuario where funcionario_ativo = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                vID_USUARIO = TBPesq.Fields!id_usuario.Value
                ' Expected daily hours for each weekday come from the user row and are chosen
                ' below by each day's DayOfWeek.
                vHNSegunda = TBPesq.Fields!hora_total_segunda.Value
                vHNTerca = TBPesq.Fields!hora_total_terca.Value
                vHNQuarta = TBPesq.Fields!hora_total_quarta.Value
                vHNQuinta = TBPesq.Fields!hora_total_quinta.Value
                vHNSexta = TBPesq.Fields!hora_total_sexta.Value
                vHNSabado = TBPesq.Fields!hora_total_sabado.Value
                vHNDomingo = TBPesq.Fields!hora_total_domingo.Value
                ' Reset for each user so horaacumulada covers only that user's rows for the month.
                diferenca1 = TimeSpan.Zero
                TB = New ADODB.Recordset
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from cartaoponto where mes = '" & cmb_mes.Text & "' and ano = '" & cmb_ano.Text & "' and id_usuario = '" & SqlTexto(TBPesq.Fields!id_usuario.Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockUnspecified)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While Not TB.EOF
                        'entra01
                        On Error Resume Next
                        vPesquisa0 = TB.Fields!codigo.Value
                        vPesquisa1 = TB.Fields!id_usuario.Value
                        data_data_inicial = TB.Fields!entrada01.Value
                        'saida01
                        data_data_final = TB.Fields!saida01.Value
                        'entrada02
                        data_data_inicial_1 = TB.Fields!entrada02.Value
                        'saida02
                        data_data_final_1 = TB.Fields!saida02.Value
                        'observacao
                        vObservacao = If(IsDBNull(TB.Fields!observacao.Value), "", CStr(TB.Fields!observacao.Value))
                        'entrada e saída 01
                        data_diferenca = data_data_final.Subtract(data_data_inicial)
                        'entrada e saida 02
                        data_diferenca1 = data_data_final_1.Subtract(data_data_inicial_1)
                        'soma as duas diferenças das 02 entradas
                        data_diferenca02 = data_diferenca.Add(data_diferenca1)
                        ' The day's worked time is both punch intervals added together: 08:00 to
                        ' 12:00 plus 13:00 to 17:30 gives 08:30:00, which is stored as
                        ' horatrabalhada.
                        diferenca1 = diferenca1.Add(data_diferenca02)
                        dthoratrabalhadatotal.Text = data_diferenca02.ToString()
                        'horanormal
                        vPesquisa2 = TB.Fields!data.Value
                        ' DayOfWeek numbers Sunday as 0 through Saturday as 6, which is the order
                        ' of the branches below.
                        vPesquisa3 = CType(vPesquisa2, Date).DayOfWeek
                        ' An observation of exactly "F" sets the expected hours to zero for that
                        ' day.
                        If vObservacao = "F" Then
                            vHoraNormal = "00:00:00"
                        Else
                            If vPesquisa3 = 0 Then
                                vHoraNormal = vHNDomingo
                            ElseIf vPesquisa3 = 1 Then
                                vHoraNormal = vHNSegunda
                            ElseIf vPesquisa3 = 2 Then
                                vHoraNormal = vHNTerca
                            ElseIf vPesquisa3 = 3 Then
                                vHoraNormal = vHNQuarta
                            ElseIf vPesquisa3 = 4 Then
                                vHoraNormal = vHNQuinta
                            ElseIf vPesquisa3 = 5 Then
                                vHoraNormal = vHNSexta
                            ElseIf vPesquisa3 = 6 Then
                                vHoraNormal = vHNSabado
                            End If
                        End If
                        vPesquisa4 = data_diferenca02.ToString()
                        sql = "update cartaoponto set horatrabalhada = '" & vPesquisa4 & "', hora_normal = '" & vHoraNormal & "' where codigo = '" & SqlTexto(vPesquisa0) & "' and id_usuario = '" & SqlTexto(vPesquisa1) & "'"
                        Conexao.Execute(sql)
                        TB.MoveNext()
                    Loop
                    'atualiza o ultimo
                    lbl_hora_acumulada.Text = diferenca1.ToString()
                    ' The month's total is written to every cartaoponto row of the user, because
                    ' the filter has no month or year. It uses the id from the last row read.
                    sql = "update cartaoponto set horaacumulada = '" & lbl_hora_acumulada.Text & "' where id_usuario = '" & SqlTexto(vPesquisa1) & "'"
                    Conexao.Execute(sql)
                End If
                TB.Close()
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()

        ' This second pass needs horatrabalhada and hora_normal as stored by the first pass, so
        ' the two loops cannot change order.
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from usuario where funcionario_ativo = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from cartaoponto where mes = '" & cmb_mes.Text & "' and ano = '" & cmb_ano.Text & "' and id_usuario = '" & SqlTexto(TBPesq.Fields!id_usuario.Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockUnspecified)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While Not TB.EOF
                        vPesquisa0 = TB.Fields!codigo.Value
                        vPesquisa1 = TB.Fields!id_usuario.Value
                        lbl_hora_extra.Text = "00:00"
                        data_horatrabalhada = TB.Fields!horatrabalhada.Value
                        data_hora_normal = TB.Fields!hora_normal.Value
                        ' Duration removes the sign, so 08:00 expected against 08:30 worked gives
                        ' 00:30:00 either way. The comparison below decides whether that amount
                        ' goes to hora_extra or hora_devida, and the other column is set to 00:00.
                        data_diferenca3 = data_hora_normal.Subtract(data_horatrabalhada)
                        lbl_hora_extra.Text = data_diferenca3.Duration().ToString()
                        ' Equal values take the Else branch, so a day that exactly matches its
                        ' expected hours is written as owing 00:00:00.
                        If TB.Fields!horatrabalhada.Value > TB.Fields!hora_normal.Value Then
                            sql = "update cartaoponto set hora_extra = '" & lbl_hora_extra.Text & "', hora_devida = '" & "00:00" & "' where codigo = '" & SqlTexto(vPesquisa0) & "' and id_usuario = '" & SqlTexto(vPesquisa1) & "'"
                        Else
                            sql = "update cartaoponto set hora_devida = '" & lbl_hora_extra.Text & "', hora_extra = '" & "00:00" & "' where codigo = '" & SqlTexto(vPesquisa0) & "' and id_usuario = '" & SqlTexto(vPesquisa1) & "'"
                        End If
                        Conexao.Execute(sql)
                        TB.MoveNext()
                    Loop
                End If
                TB.Close()
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()
        ' This holiday pass runs last, so its zeros override the extra and owed times computed
        ' above.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from feriado", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                On Error Resume Next
                ' Takes characters 1 to 2, 4 to 5 and 7 to 10 of data_feriado, turning dd/MM/yyyy
                ' text into the ddMMyyyy form used by codigo.
                vDataFeriado = Mid(TB.Fields!data_feriado.Value, 1, 2) & Mid(TB.Fields!data_feriado.Value, 4, 2) & Mid(TB.Fields!data_feriado.Value, 7, 4)
                ' Matches by codigo alone, so the holiday day of every user is updated: expected,
                ' extra and owed hours become zero and the holiday reason replaces the
                ' observation.
                sql = "update cartaoponto set hora_normal = '" & "00:00:00" & "'," & "observacao = '" & SqlTexto(TB.Fields!motivo_feriado.Value) & "', " & _
                "hora_extra = '" & "00:00:00" & "', hora_devida = '" & "00:00:00" & "' where codigo = '" & SqlTexto(vDataFeriado) & "'"
                Conexao.Execute(sql)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

End Class
