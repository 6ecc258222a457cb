Public Module MetodosExtensao

    ''' <summary>
    ''' Every call with True needs a later call with False, or the form stays disabled.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub Wait(aForm As System.Windows.Forms.Form, wait As Boolean)
        'Parameter: wait - True = Apresentar a ampulheta - False Mostrar o cursor.
        If wait Then
            aForm.Enabled = False
            aForm.Cursor = Cursors.WaitCursor
        Else
            aForm.Enabled = True
            aForm.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Remove o prefixo caso ele exista.
    ''' </summary>
    ''' <param name="aTexto">Texto original</param>
    ''' <param name="aPrefix">Prefixo a ser removido</param>
    ''' <returns></returns>
    ''' <example>
    ''' Dim LString As String
    ''' LString = "request error"
    ''' LString = RemovePrefix(LString, "request ")
    ''' Instrucao MsgBox que emitira 'error'
    ''' MessageBox.Show(LString)
    ''' </example>
    Public Function RemovePrefix(aTexto As String, aPrefix As String) As String
        Try
            ' The match is case-sensitive. An empty prefix matches any text, which is then
            ' returned unchanged.
            If aTexto.StartsWith(aPrefix) Then
                Return aTexto.Substring(aPrefix.Length)
            End If
        Catch lException As Exception
            Throw lException
        End Try

        Return aTexto

    End Function

End Module
