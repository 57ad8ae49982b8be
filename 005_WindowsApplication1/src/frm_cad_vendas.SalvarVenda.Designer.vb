Partial Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

End Class
