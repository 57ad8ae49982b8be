Partial Class frm_agenda
    Inherits System.Windows.Forms.Form

End Class
