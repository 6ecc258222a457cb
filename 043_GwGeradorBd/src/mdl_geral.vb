Module mdl_geral
    ''' <summary>
    ''' Run error text: emptied when generation starts, shown at the end if not empty.
    ''' </summary>
    Public logGerador As String = ""

    ''' <summary>
    ''' Names of the databases that the table routines pass as the database to connect to.
    ''' </summary>
    Public Class GwTabelas
        Public Const Evrafen As String = "evrafen"
    End Class

End Module
