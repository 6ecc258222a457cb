''' <summary>
''' Declares an empty form class with no members defined in this file.
''' </summary>
Public Class frm_clientes_cartoes_credito

End Class
