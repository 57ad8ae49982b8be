''' <summary>The start: the login (frm_acesso) in pt-BR; closing the menu that it opens ends the program.</summary>
Friend Module Inicio
    Sub Main()
        Application.EnableVisualStyles()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        AddHandler My.Forms.frm_menu.FormClosed, Sub() Application.Exit()
        ' Under Mono, as under .NET for Windows: a grid's CellContentDoubleClick, the exception dialog, and the screen that a closed one goes back to.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Application.AddMessageFilter(New Duplo_Clique)
            AddHandler Application.ThreadException, AddressOf Erro
            AddHandler My.Forms.frm_menu.MdiChildActivate, AddressOf Ativada
        End If
        Application.Run(My.Forms.frm_acesso)
    End Sub

    ''' <summary>An exception that a handler left: WinForms' exception dialog, and the program goes on (Mono's own default ends it).</summary>
    Sub Erro(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Using d As New ThreadExceptionDialog(e.Exception)
            d.ShowDialog()
        End Using
    End Sub

    ''' <summary>The menu's screens, the last active last. Where one is maximized, Mono hands the menu to the first screen opened when the active one closes (a search after its pick), where Windows goes back to the screen that was active before it.</summary>
    Private ReadOnly Ordem As New List(Of Form)
    Private Fechando As Form ' the active screen while it closes: the activations that Mono makes then are passed over

    Sub Ativada(sender As Object, e As EventArgs)
        Dim tela = My.Forms.frm_menu.ActiveMdiChild
        If tela Is Nothing OrElse Fechando IsNot Nothing Then Return
        If Not Ordem.Contains(tela) Then
            AddHandler tela.FormClosing, Sub(s As Object, a As FormClosingEventArgs) If Not a.Cancel AndAlso tela Is Ordem.Last Then Fechando = tela
            AddHandler tela.Disposed, AddressOf Fechada
        End If
        Ordem.Remove(tela)
        Ordem.Add(tela)
    End Sub

    ''' <summary>Once the closed screen is gone and Mono has done, the one that was active before it is activated again.</summary>
    Private Sub Fechada(sender As Object, e As EventArgs)
        Ordem.Remove(CType(sender, Form))
        If sender IsNot Fechando Then Return
        Fechando = Nothing
        If Ordem.Count = 0 Then Return
        Dim anterior = Ordem.Last
        Dim ativar As EventHandler = Nothing
        ativar = Sub()
                     RemoveHandler Application.Idle, ativar
                     If Not anterior.IsDisposed Then anterior.Activate()
                 End Sub
        AddHandler Application.Idle, ativar
    End Sub

    ''' <summary>Mono's grid never raises CellContentDoubleClick: a double-click on a grid's cell raises it as the second click goes down, before Mono handles that click and the grid's own double-click events, where the point is on the cell's content (as .NET: not on an empty cell or the new row). On the current cell, whose editor takes the second click, it also raises CellDoubleClick and CellMouseDoubleClick, which Mono leaves out there.</summary>
    Friend Class Duplo_Clique
        Implements IMessageFilter
        Private Clique As Date ' when a grid last got a single click

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg <> &H201 AndAlso m.Msg <> &H203 Then Return False
            Dim c = Control.FromHandle(m.HWnd)
            Dim grade = If(TryCast(c, DataGridView), TryCast(c, IDataGridViewEditingControl)?.EditingControlDataGridView)
            ' A double-click (WM_LBUTTONDBLCLK); Mono opens the current cell's editor on the first click, so there the second one comes to the editor as a click (WM_LBUTTONDOWN).
            Dim duplo = m.Msg = &H203 OrElse (TypeOf c Is IDataGridViewEditingControl AndAlso (Now - Clique).TotalMilliseconds < SystemInformation.DoubleClickTime)
            Clique = If(TypeOf c Is DataGridView AndAlso Not duplo, Now, Date.MinValue)
            If grade Is Nothing OrElse Not duplo Then Return False
            Dim p = grade.PointToClient(c.PointToScreen(New Drawing.Point(m.LParam.ToInt32 And &HFFFF, m.LParam.ToInt32 >> 16)))
            Dim h = grade.HitTest(p.X, p.Y)
            If h.Type <> DataGridViewHitTestType.Cell Then Return False
            Dim r = grade.GetCellDisplayRectangle(h.ColumnIndex, h.RowIndex, False)
            Dim celula = grade(h.ColumnIndex, h.RowIndex).GetContentBounds(h.RowIndex)
            celula.Offset(r.Location)
            Try
                If celula.Contains(p) Then Levantar(grade, "OnCellContentDoubleClick", New DataGridViewCellEventArgs(h.ColumnIndex, h.RowIndex))
                ' Where the second click came to the editor, Mono raises none of the grid's double-click events either.
                If m.Msg = &H201 Then
                    Levantar(grade, "OnCellDoubleClick", New DataGridViewCellEventArgs(h.ColumnIndex, h.RowIndex))
                    Levantar(grade, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(h.ColumnIndex, h.RowIndex, p.X - r.X, p.Y - r.Y, New MouseEventArgs(MouseButtons.Left, 2, p.X, p.Y, 0)))
                End If
            Catch ex As Exception ' as from a handler: the exception dialog
                Application.OnThreadException(ex)
            End Try
            Return False
        End Function

        ''' <summary>The grid's protected On&lt;event&gt;, which runs its handlers, unless a handler before it closed the grid's form.</summary>
        Private Shared Sub Levantar(Of T)(grade As DataGridView, evento As String, e As T)
            If Not grade.IsDisposed Then CType([Delegate].CreateDelegate(GetType(Action(Of T)), grade, evento), Action(Of T))(e)
        End Sub
    End Class
End Module
