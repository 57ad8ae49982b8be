Partial Class frm_cad_ordem_compra
    Inherits System.Windows.Forms.Form

End Class
