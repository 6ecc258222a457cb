''' <summary>
''' Stores an integer code and a description privately, and no member exposes either field.
''' </summary>
Public Class BairrosEntrega

#Region "Atributos"

    Private mCondigo As Int32
    Private mDescricao As String

#End Region

End Class
