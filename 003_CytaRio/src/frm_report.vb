''' <summary>
''' Declares the frm_report class, which has no members in this declaration.
''' </summary>
Public Class frm_report

End Class
