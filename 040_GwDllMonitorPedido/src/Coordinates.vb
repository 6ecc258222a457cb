''' <summary>
''' Empty class with no properties or methods, so instances carry no data.
''' </summary>
Public Class Coordinates
End Class
