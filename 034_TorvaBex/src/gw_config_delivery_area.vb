''' <summary>
''' One delivery zone of the gw_config_delivery_area table, named as its columns: area is the
''' zone polygon and mapa_zona its name.
''' </summary>
Public Class gw_config_delivery_area
    Public Property area As String
    Public Property mapa_zona As String
End Class
