Imports System.Windows.Forms

''' <summary>What the tests share: the menu open as after the login, a control's event raised and a box typed in as the user does, a search screen's row chosen, one value read back.</summary>
Friend Module Cadastros
    Friend ReadOnly Forms As WindowsApplication1.My.MyProject.MyForms = WindowsApplication1.My.MyProject.Forms

    ''' <summary>The menu, opened by logging in as ADMIN through frm_acesso as the user does (when it is not open), has one of its items clicked.</summary>
    Sub Menu(Optional item As Func(Of frm_menu, ToolStripItem) = Nothing)
        If Not Forms.frm_menu.Visible Then
            Conexao.Close()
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

    ''' <summary>Types a text into a box and leaves it with Tab (after the window events of the last dialog).</summary>
    Sub Digitar(c As Control, texto As String)
        Application.DoEvents()
        c.Focus()
        c.Text = texto
        c.FindForm.SelectNextControl(c, True, True, True, True)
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

    ''' <summary>"Vender" opened from the menu, an order filled in: salesperson, cost centre, client, payment, finance company, condition, then the product and its quantity, added.</summary>
    Function Pedido_Em_Vender(usuario As String, ccusto As String, cliente As String, fp As String, financeira As String, cp As String, produto As String, quantidade As String) As frm_cad_vendas
        Forms.frm_menu.Show()
        Forms.frm_menu.VenderToolStripMenuItem.PerformClick()
        Dim v = Forms.frm_cad_vendas
        Digitar(v.cmb_usuario, usuario)
        Digitar(v.cmb_ccusto, ccusto)
        Digitar(v.cmb_cliente, cliente)
        Digitar(v.cmb_fp, fp)
        Digitar(v.cmb_financeira, financeira)
        Digitar(v.cmb_cp, cp)
        Digitar(v.cmb_produto, produto)
        Digitar(v.txt_quantidade, quantidade)
        v.bt_adicionar_produto.PerformClick()
        Return v
    End Function

    ''' <summary>In the sales search: the sale found by its number, and picked.</summary>
    Sub Escolher_Venda(numero As String)
        Dim p = Forms.frm_cad_vendas_pesq
        p.cmb_procurar_por.Text = "Venda"
        p.txt_pesquisa.Text = numero
        p.bt_pesquisar.PerformClick()
        Escolher(p.dbg_pesquisa, numero)
    End Sub

    ''' <summary>The column of the first row that "select campo from onde" finds; Nothing when none.</summary>
    Function Ler(campo As String, onde As String) As Object
        Dim r As New ADODB.Recordset
        r.Open("select " & campo & " from " & onde, Conexao)
        Return If(r.EOF, Nothing, r.Fields(campo).Value)
    End Function
End Module

''' <summary>
''' Every test starts as the program starts: the login's host list (c:\WinNet\empresa.txt, written once: the
''' login leaves it open) on this machine, no screen open (default instances neither), the modules' plain
''' values as at start, one connection to the test server. A message box that none of the test's own
''' Dialogos expects is answered (no hang) and fails the test. An exception in a handler is written out as
''' Mono does, but without Mono's Application.Exit, which closed every screen and whose WM_QUIT ended the next dialog at once.
''' </summary>
Public MustInherit Class Tela
    Implements IDisposable

    Private Shared Inicio As Dictionary(Of Reflection.FieldInfo, Object)
    Private ReadOnly Reserva As Dialogos

    Protected Sub New()
        If Inicio Is Nothing Then
            IO.Directory.CreateDirectory("c:/WinNet")
            IO.File.WriteAllText("c:/WinNet/empresa.txt", "127.0.0.1")
            AddHandler Application.ThreadException, Sub(s, e) Console.WriteLine(e.Exception)
            Inicio = (From t In GetType(frm_menu).Assembly.GetTypes Where t.IsDefined(GetType(CompilerServices.StandardModuleAttribute), False)
                      From c In t.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
                      Where c.FieldType.IsValueType OrElse c.FieldType Is GetType(String) Select c).ToDictionary(Function(c) c, Function(c) c.GetValue(Nothing))
        End If
        Fechar()
        For Each c In Inicio
            c.Key.SetValue(Nothing, c.Value)
        Next
        Assert.True(Conectar())
        Reserva = New Dialogos
    End Sub

    ''' <summary>
    ''' Every screen the program or the test opened is disposed, answering what it asks; their fonts are
    ''' finalized here, not on the finalizer thread while a test draws (libgdiplus's fonts are not thread-safe).
    ''' </summary>
    Private Shared Sub Fechar()
        Using New Dialogos
            For Each c In GetType(WindowsApplication1.My.MyProject.MyForms).GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                TryCast(c.GetValue(Forms), Form)?.Dispose()
            Next
            For Each f In Application.OpenForms.Cast(Of Form).ToList
                f.Dispose()
            Next
        End Using
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Reserva.Dispose()
        Fechar()
        Assert.Empty(Reserva.Textos)
    End Sub
End Class
