''' <summary>
''' Declares the frm_grafico class, which has no members in this declaration.
''' </summary>
Public Class frm_grafico

End Class
