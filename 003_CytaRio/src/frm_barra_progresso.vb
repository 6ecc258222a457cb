' Declares a class that has no members of its own here.
Imports DevExpress.XtraBars

Public Class frm_barra_progresso


End Class
