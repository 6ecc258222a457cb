''' <summary>
''' Holds two Public form fields that stay Nothing until assigned and that any code in the project
''' can read or set.
''' </summary>
Module mdlForms

    Public formBarraProgresso As frm_barra_progresso
    Public formEmail As frm_email

End Module
