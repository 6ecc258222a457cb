' My.Application of GwGeradorBd (started by mdl_inicio.Main): DoEvents, which frm_gerador calls on it.
Namespace My

    Partial Friend Class MyApplication

        ''' <summary>Processes the messages waiting in the queue (Application.DoEvents).</summary>
        Public Sub DoEvents()
            System.Windows.Forms.Application.DoEvents()
        End Sub

    End Class

End Namespace
