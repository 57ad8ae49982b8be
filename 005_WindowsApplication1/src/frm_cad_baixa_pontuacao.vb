''' <summary>
''' Form whose save button updates one controle_indicador row, keyed by the internal id: it picks a
''' status by comparing the points to release with the total, stores used plus released points and
''' the escaped note, then closes.
''' </summary>
Public Class frm_cad_baixa_pontuacao

    Private Sub frm_cad_baixa_pontuacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        ' variifica o staus atual 
        If CInt(txt_pontos_liberar.Text) < CInt(txt_total.Text) Then
            vStatus = 1
            ' pendende
        Else
            If CInt(txt_pontos_liberar.Text) > CInt(txt_total.Text) Then
                vStatus = 1
                ' pendende
            Else
                If CInt(txt_pontos_liberar.Text) = CInt(txt_total.Text) Then
                    vStatus = 2
                    ' liberado 
                End If
            End If
        End If
        ' Used points become used plus released (30 + 50 writes 80), and backslashes and single
        ' quotes in the note are doubled before quoting.
        Conexao.Execute("update controle_indicador set pontos_utilizados = '" & CInt(txt_pontos_utilizados.Text) + CInt(txt_pontos_liberar.Text) & "',status = '" & vStatus & "', observacao = '" & Replace(Replace(txt_observacao.Text, "\", "\\"), "'", "''") & "' where id_interno = '" & CInt(txt_id_interno.Text) & "'")


        Me.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        ' Closes the form without writing anything.
        Me.Close()
    End Sub
End Class
