''' <summary>The start: the login (frm_acesso) in pt-BR; closing the menu that it opens ends the program.</summary>
Friend Module Inicio
    Sub Main()
        Application.EnableVisualStyles()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        AddHandler My.Forms.frm_menu.FormClosed, Sub() Application.Exit()
        ' Under Mono, as under .NET for Windows: a grid's CellContentDoubleClick, and the exception dialog.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Application.AddMessageFilter(New Duplo_Clique)
            AddHandler Application.ThreadException, AddressOf Erro
        End If
        Application.Run(My.Forms.frm_acesso)
    End Sub

    ''' <summary>An exception that a handler left: WinForms' exception dialog, and the program goes on (Mono's own default ends it).</summary>
    Sub Erro(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Using d As New ThreadExceptionDialog(e.Exception)
            d.ShowDialog()
        End Using
    End Sub

    ''' <summary>Mono's grid never raises CellContentDoubleClick: a grid that gets a double-click (WM_LBUTTONDBLCLK) raises it once, right after its own CellMouseDoubleClick, which Mono raises on a cell only (not on a header or the empty area).</summary>
    Friend Class Duplo_Clique
        Implements IMessageFilter

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Dim grade = If(m.Msg = &H203, TryCast(Control.FromHandle(m.HWnd), DataGridView), Nothing)
            If grade IsNot Nothing Then
                RemoveHandler grade.CellMouseDoubleClick, AddressOf Conteudo
                AddHandler grade.CellMouseDoubleClick, AddressOf Conteudo
            End If
            Return False
        End Function

        Private Shared Sub Conteudo(sender As Object, e As DataGridViewCellMouseEventArgs)
            CType([Delegate].CreateDelegate(GetType(Action(Of DataGridViewCellEventArgs)), sender, "OnCellContentDoubleClick"), Action(Of DataGridViewCellEventArgs))(New DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))
        End Sub
    End Class
End Module
