''' <summary>
''' Extension that locks a form during long work: Wait(True) disables it and shows the wait cursor,
''' and Wait(False) restores both.
''' </summary>
Module MetodosExtensao
    <System.Runtime.CompilerServices.Extension()>
    Sub Wait(ByVal aForm As System.Windows.Forms.Form, ByVal wait As Boolean)
        If wait Then
            aForm.Enabled = False
            aForm.Cursor = Cursors.WaitCursor
        Else
            aForm.Enabled = True
            aForm.Cursor = Cursors.Default
        End If
    End Sub

End Module
