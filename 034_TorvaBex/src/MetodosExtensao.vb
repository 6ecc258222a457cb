''' <summary>
''' Strips the prefix once when the text starts with it and otherwise returns the text unchanged;
''' the other function inserts the prefix at position 0, and both rethrow any exception.
''' </summary>
Public Module MetodosExtensao

    Public Function RemovePrefix(aTexto As String, aPrefix As String) As String
        Try
            If aTexto.StartsWith(aPrefix) Then
                Return aTexto.Substring(aPrefix.Length)
            End If
        Catch ex As Exception
            Throw ex
        End Try


        Return aTexto
    End Function

    Public Function AddPrefix(aTexto As String, aPrefix As String) As String
        Try
            Return aTexto.Insert(0, aPrefix)
        Catch ex As Exception
            Throw ex
        End Try

    End Function


End Module
