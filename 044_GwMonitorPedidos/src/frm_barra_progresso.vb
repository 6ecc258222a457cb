''' <summary>
''' Declares a class whose body adds no members, state or behavior.
''' </summary>
Public Class frm_barra_progresso

End Class
