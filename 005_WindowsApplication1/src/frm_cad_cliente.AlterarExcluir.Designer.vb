Partial Class frm_cad_cliente
    Inherits System.Windows.Forms.Form

End Class
