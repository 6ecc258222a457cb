Imports DevExpress.Xpo
''' <summary>
''' XPO stores these records in the gw_clientes table.
''' </summary>
<PersistentAttribute("gw_clientes")>
Public Class gwClientes
    Inherits XPLiteObject
    ''' <summary>
    ''' XPLiteObject adds no key column, so this field identifies each row.
    ''' </summary>
    <Key> Public id As Integer
    Public nome As String
    Public sobrenome As String
    Public tipo_cliente As String
    Sub New()
    End Sub
    Sub au()
    End Sub
End Class
