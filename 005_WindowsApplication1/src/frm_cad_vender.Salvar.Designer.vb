Partial Class frm_cad_vender
    Inherits System.Windows.Forms.Form

End Class
