' Maps a text value to the DFe Entidades.Estado member whose name matches it exactly.
Imports DFe.Classes
Public Class cls_funcoes_locais

    Public Function ObterEstadoClasse(ByVal estado As String) As DFe.Classes.Entidades.Estado
        Try
            For Each estadoItem As Entidades.Estado In [Enum].GetValues(GetType(Entidades.Estado))
                If estadoItem.ToString() = estado Then
                    Return estadoItem
                End If
            Next

            ' When no name matches, Nothing becomes the enum's zero value, not a null.
            Return Nothing
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
End Class
