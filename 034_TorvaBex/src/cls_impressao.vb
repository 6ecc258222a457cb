''' <summary>
''' Wraps one block of print text; the constructor sets it, and Documento lets callers read or
''' replace it.
''' </summary>
Public Class cls_impressao
    Private _documento As String
    Property Documento As String
        Get
            Return _documento
        End Get
        Set(value As String)
            _documento = value
        End Set
    End Property
    Public Sub New(ByVal conteudoImpressao As String)
        _documento = conteudoImpressao
    End Sub
End Class
