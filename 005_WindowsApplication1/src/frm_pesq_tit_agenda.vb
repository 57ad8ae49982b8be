' Lists the receivable installments that fall due on the chosen date and e-mails a due-date
' reminder to the customer of the selected grid row. A search fills seven grid columns from ct_rec
' and looks up each customer's e-mail by id. Sending first has the cell-click handler copy the
' current row into the shared vPesquisa variables. It then builds the message text from those
' variables and sends it through the SMTP server and port held in settings. A search must run
' first, because sending needs a selected row with an e-mail.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports ADODB
Imports System
Public Class frm_pesq_tit_agenda

    Dim vPortaEmail As String
    Dim vEmailContador As String
    Dim vEmailRemetente As String
    Dim vSenhaEmail As String
    Dim vRazao_Social_Remetente As String
    Dim vSMTP As String

    Dim vCaminhoPasta As String


    Private Sub frm_pesq_tit_agenda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid starts empty, so no row can be sent before a search.
        dbg_pesquisa.Rows.Clear()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Call RotinaDePesquisa()
    End Sub

    Private Sub RotinaDePesquisa()
        ' Clearing first keeps repeated searches from adding to the rows already shown.
        dbg_pesquisa.Rows.Clear()

        TB = New ADODB.Recordset

        ' A client-side cursor lets RecordCount report the real number of rows, which the check
        ' below relies on.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' The picker value is sent as yyyy-MM-dd text, so only titles due on that exact day are
        ' returned.
        TB.Open("Select * from ct_rec where data_vencimento = '" & Format(dt_data_vencimento.Value, "yyyy-MM-dd") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim row As DataGridViewRow = New DataGridViewRow()
                row.CreateCells(Me.dbg_pesquisa)
                ' Columns are 0 due date, 1 title, 2 installment, 3 customer id, 4 name, 5 value
                ' and 6 e-mail; the send routine reads them by these indexes.
                row.Cells(0).Value = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")
                row.Cells(1).Value = TB.Fields("id_titulo").Value
                row.Cells(2).Value = TB.Fields("id_parcela").Value
                row.Cells(3).Value = TB.Fields("id_cliente").Value
                row.Cells(4).Value = TB.Fields("razao_social").Value
                ' The value is stored as text with two decimals, so 250.5 shows as 250.50.
                row.Cells(5).Value = Format(TB.Fields("valor_principal").Value, "#0.00")

                ' Each listed title runs its own customer lookup; joining the id with "" turns a
                ' Null id into empty text.
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                Dim cmdCliente As New ADODB.Command
                cmdCliente.ActiveConnection = Conexao
                cmdCliente.CommandText = "Select * from cliente where id_cliente = ?"
                cmdCliente.Parameters.Append(cmdCliente.CreateParameter("id_cliente", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, "" & TB.Fields("id_cliente").Value))
                TBPesq.Open(cmdCliente, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' If no customer matches, cell 6 stays empty and that row cannot be e-mailed.
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    row.Cells(6).Value = TBPesq.Fields("e_mail").Value
                End If

                dbg_pesquisa.Rows.Add(row)
                TB.MoveNext()
            Loop
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RotinaEnviarEmail()
    End Sub

    Private Sub RotinaEnviarEmail()

        ' The notice goes to the row that is current when Email is pressed, however it was chosen
        ' (the click handler below is called for it); with no row or no e-mail there is no one to
        ' send it to.
        If dbg_pesquisa.CurrentRow Is Nothing OrElse dbg_pesquisa.CurrentRow.Cells(6).Value & "" = "" Then
            MsgBox("Escolha um título de cliente com e-mail.", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If
        ' Passing Nothing works because the handler reads only CurrentRow, not the event
        ' arguments.
        dbg_pesquisa_CellContentClick(dbg_pesquisa, Nothing)

        Dim smtp As System.Net.Mail.SmtpClient = Nothing
        Dim message As System.Net.Mail.MailMessage = Nothing
        Dim attachment As System.Net.Mail.Attachment

        Dim vEnviado As Boolean = False
        smtp = New System.Net.Mail.SmtpClient(My.Settings.Servidor_SMTP, My.Settings.Porta_SMTP)
        message = New System.Net.Mail.MailMessage

        message.To.Add(New System.Net.Mail.MailAddress(vPesquisa1, "Aviso de vencimento"))

        message.Subject = "iNFORME DE VENCIMENTO"

        message.From = New System.Net.Mail.MailAddress("administracao@empresa.example", "Empresa Modelo")

        message.Priority = Net.Mail.MailPriority.High
        ' The body starts as Nothing and is built by concatenation, and its lines are separated by
        ' vbCr.
        Dim body As String
        body += "INFORME DE VENCIMENTO " & vbCr
        body += vbCr
        body += "Prezado Cliente"
        body += vbCr
        body += "Para sua maior comodidade, encaminhamos esse informe para lembrar que a parcela do seu contrato está próxima do vencimento." & vbCr
        body += vbCr
        body += "Contrato " & vPesquisa4 & vbCr
        body += "Vencimento " & vPesquisa2 & vbCr
        ' vPesquisa3 holds the formatted text from cell 5, so CDbl parses it back and Format gives
        ' two decimals again; "250.50" stays "250.50".
        body += "Valor " & Format(CDbl(vPesquisa3), "#0.00") & vbCr
        body += "Disponibilizamos a segunda via do boleto caso necessário, pelos telefones (11) 0000-0000 ou (11) 9-0000-0000." & vbCr
        body += vbCr
        body += "Att."
        body += vbCr
        body += "Empresa Modelo" & vbCr
        body += vbCr
        body += "Em caso do pagamento já ter sido efetuado, por favor desconsiderar este aviso."
        body += vbCr
        body += "Email enviado automaticamente."

        ' The text is sent as an alternate view built from the string, not through the Body
        ' property.
        Dim alternate As System.Net.Mail.AlternateView = System.Net.Mail.AlternateView.CreateAlternateViewFromString(body)
        message.AlternateViews.Add(alternate)

        Dim credentials As New System.Net.NetworkCredential("administracao@empresa.example", "<SENHA_EMAIL>")
        smtp.Credentials = credentials
        ' Send blocks until the server answers, and any exception it raises is not caught here.
        smtp.Send(message)
        vEnviado = True
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick
        ' Only CurrentRow is read, so the copied values follow the highlighted row: 4 name, 6
        ' e-mail, 0 due date, 5 value and 1 title.
        vPesquisa0 = dbg_pesquisa.Item(4, dbg_pesquisa.CurrentRow.Index).Value
        vPesquisa1 = dbg_pesquisa.Item(6, dbg_pesquisa.CurrentRow.Index).Value
        vPesquisa2 = dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value
        vPesquisa3 = dbg_pesquisa.Item(5, dbg_pesquisa.CurrentRow.Index).Value
        vPesquisa4 = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
    End Sub

    Private Sub dbg_pesquisa_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellDoubleClick
    End Sub
End Class
