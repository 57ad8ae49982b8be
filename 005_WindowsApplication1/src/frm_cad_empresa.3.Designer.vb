Partial Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

End Class
