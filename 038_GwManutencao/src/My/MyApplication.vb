' My.Application of GwManutencao (started by mdlFormularios.Main): DoEvents, which the import and migration screens call on it.
Namespace My

    Partial Friend Class MyApplication

        ''' <summary>Processes the messages waiting in the queue (Application.DoEvents).</summary>
        Public Sub DoEvents()
            System.Windows.Forms.Application.DoEvents()
        End Sub

    End Class

End Namespace
