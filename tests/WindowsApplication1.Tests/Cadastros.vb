Imports System.Windows.Forms

''' <summary>What the registration tests share: the menu open as after the login, a control's event raised as the user raises it, a search screen's row chosen, one value read back.</summary>
Friend Module Cadastros
    Friend ReadOnly Forms As WindowsApplication1.My.MyProject.MyForms = WindowsApplication1.My.MyProject.Forms

    ''' <summary>The menu, opened by logging in as ADMIN through frm_acesso as the user does (once), has one of its items clicked.</summary>
    Sub Menu(Optional item As Func(Of frm_menu, ToolStripItem) = Nothing)
        If Not Forms.frm_menu.Visible Then
            IO.Directory.CreateDirectory("c:/WinNet")
            IO.File.WriteAllText("c:/WinNet/empresa.txt", "127.0.0.1")
            Using New Dialogos
                Forms.frm_acesso.Show()
                Forms.frm_acesso.txt_usuario.Text = "ADMIN"
                Forms.frm_acesso.txt_senha.Text = "admin"
                Forms.frm_acesso.bt_ok.PerformClick()
            End Using
        End If
        item?.Invoke(Forms.frm_menu).PerformClick()
    End Sub

    ''' <summary>Raises the control's event (its protected On... method), as the user's action does.</summary>
    Sub Evento(c As Object, nome As String, Optional e As EventArgs = Nothing)
        c.GetType.GetMethod("On" & nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>The user leaves the box: Tab when it has the focus, else its LostFocus raised.</summary>
    Sub Sair(c As Control)
        If c.Focused Then
            c.FindForm.SelectNextControl(c, True, True, True, True)
        Else
            Evento(c, "LostFocus")
        End If
    End Sub

    ''' <summary>In a search screen's grid: the cell that shows texto is chosen and double-clicked.</summary>
    Sub Escolher(grade As DataGridView, texto As String, Optional nome As String = "CellMouseDoubleClick")
        Dim c As DataGridViewCell = grade.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).First(Function(x) CStr(x.Value) = texto)
        grade.CurrentCell = c
        Try
            Evento(grade, nome, If(nome.Contains("Mouse"), New DataGridViewCellMouseEventArgs(c.ColumnIndex, c.RowIndex, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)), New DataGridViewCellEventArgs(c.ColumnIndex, c.RowIndex)))
        Catch ex As Reflection.TargetInvocationException When grade.IsDisposed
            ' Mono's grid reads the mouse position after a DoubleClick handler has closed its screen.
        End Try
    End Sub

    ''' <summary>The column of the first row that "select campo from onde" finds; Nothing when none.</summary>
    Function Ler(campo As String, onde As String) As Object
        Dim r As New ADODB.Recordset
        r.Open("select " & campo & " from " & onde, Conexao)
        Return If(r.EOF, Nothing, r.Fields(campo).Value)
    End Function
End Module

''' <summary>Each registration test ends with the menu closed, as the user leaves the program.</summary>
Public MustInherit Class Tela
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.frm_menu.Close()
    End Sub
End Class
