Partial Class frm_cad_astec
    Inherits System.Windows.Forms.Form

End Class
