Public Module MetodosExtensao


#Region "outros"
    ''' <summary>
    ''' Passing False always sets the default cursor, dropping any cursor the form had before.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub Wait(ByVal aForm As Form, ByVal wait As Boolean)
        ' Wait method specifically for Forms
        ' encapsulates screen state changes
        If wait Then
            ' disable the main form
            aForm.Enabled = False
            ' disabling does not always change the cursor.
            aForm.Cursor = Cursors.WaitCursor
        Else
            ' enable the form
            aForm.Enabled = True
            ' reset the cursor in case we changed it earlier
            aForm.Cursor = Cursors.Default
        End If
    End Sub
#End Region


#Region "TEXTO / STRING"

    Public Function RemovePrefix(ByVal aTexto As String, ByVal aPrefix As String) As String
        Try
            ' An empty prefix matches and leaves the text whole; null text or prefix throws.
            If aTexto.StartsWith(aPrefix) Then
                Return aTexto.Substring(aPrefix.Length)
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return aTexto
    End Function

#End Region


End Module
