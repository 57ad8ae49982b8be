Partial Class frm_cad_permissao
    Inherits System.Windows.Forms.Form

End Class
