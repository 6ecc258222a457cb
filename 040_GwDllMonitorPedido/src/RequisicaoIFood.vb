Namespace RequisicaoIFood
    ''' <summary>The body of a status change sent to the older iFood API (a store's or a product's): the status and its reason.</summary>
    Public Class FechamentoLoja
        Public Property status As String
        Public Property reason As String

        Public Sub New(status As String, reason As String)
            Me.status = status
            Me.reason = reason
        End Sub
    End Class
End Namespace

''' <summary>The metadata of a proposal sent to iFood (an alternative answered in a dispute): the amount it carries.</summary>
Public Class GenericMetaData(Of T)
    Public Property amount As T

    Public Sub New(valor As T)
        amount = valor
    End Sub
End Class
