''' <summary>
''' Form type whose one shared instance is created eagerly in mdl_formularios.
''' </summary>
Public Class frm_barra_progresso

End Class
