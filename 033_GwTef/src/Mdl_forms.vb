''' <summary>
''' Holds one shared TEF manager form that callers reuse between operations.
''' </summary>
Module mdl_forms

    Public form_gerenciador As New frm_gerenciador
End Module
