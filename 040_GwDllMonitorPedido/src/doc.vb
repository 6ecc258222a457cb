''' <summary>
''' Pairs a string _id with a CheckAnotaAi value; Info.docs holds a list of these.
''' </summary>
Public Class Doc
    Public Property _id As String
    Public Property check As CheckAnotaAi
End Class
