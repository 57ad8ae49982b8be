''' <summary>The start: the login (frm_acesso) in pt-BR; closing the menu that it opens ends the program.</summary>
Friend Module Inicio
    Sub Main()
        Application.EnableVisualStyles()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        AddHandler My.Forms.frm_menu.FormClosed, Sub() Application.Exit()
        Application.Run(My.Forms.frm_acesso)
    End Sub
End Module
