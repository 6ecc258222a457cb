' Carries the chosen alternative's amount, the extra minutes it allows and the reasons it allows;
' one field holds the reasons array, and two properties read and write it.
Namespace Ifood.Renegociacao
    ''' <summary>
    ''' Values of the chosen alternative. Amount and the arrays stay Nothing until they are
    ''' assigned.
    ''' </summary>
    Public Class SelectedDisputeAlternativeMetadata
        ''' <summary>
        ''' Setting either allowedsAdditionalTimeReasons or NewProperty replaces this one array, so
        ''' both properties always return the same reference.
        ''' </summary>
        Private _allowedsAdditionalTimeReasons As String()

        Public Property amount As Amount
        Public Property allowedsAdditionalTimeInMinutes As Integer()
        Public Property allowedsAdditionalTimeReasons As String()
            Get
                Return _allowedsAdditionalTimeReasons
            End Get
            Set(value As String())
                _allowedsAdditionalTimeReasons = value
            End Set
        End Property
        Public Property NewProperty As String()
            Get
                Return _allowedsAdditionalTimeReasons
            End Get
            Set(value As String())
                _allowedsAdditionalTimeReasons = value
            End Set
        End Property
    End Class
End Namespace
