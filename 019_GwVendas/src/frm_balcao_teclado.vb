''' <summary>
''' Declares the form class with no members of its own in this code body.
''' </summary>
Public Class frm_balcao_teclado

End Class
