' Holds a date, start and end strings and a timezone; brackets let the keywords Date and End serve
' as property names.
Namespace AnotaAi


Public Class Schedule
    Public Property [date] As Date
    Public Property start As String
    Public Property [end] As String
    Public Property timezone As String
End Class

End Namespace
