Module mdl_geral
    ''' <summary>
    ''' Run error text: emptied when generation starts, shown at the end if not empty.
    ''' </summary>
    Public logGerador As String = ""

End Module
