Partial Class frm_cad_usuario
    Inherits System.Windows.Forms.Form

End Class
