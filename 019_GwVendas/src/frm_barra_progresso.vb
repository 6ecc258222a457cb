''' <summary>
''' Form class for a progress bar, with no code of its own here.
''' </summary>
Public Class frm_barra_progresso

End Class
