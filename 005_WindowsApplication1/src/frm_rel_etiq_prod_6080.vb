' Declares the frm_rel_etiq_prod_6080 class, with no members in this body.
Imports CrystalDecisions.CrystalReports.Engine
Public Class frm_rel_etiq_prod_6080

End Class
