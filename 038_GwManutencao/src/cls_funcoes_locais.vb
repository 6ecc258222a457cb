''' <summary>
''' Passes an exception to utilitarios.GravaErroGeral, tagged Outro_Sistema with True, and silently
''' ignores any exception that call throws.
''' </summary>
Public Class cls_funcoes_locais

    Public Sub GravaErros(ByVal exErro As Exception)
        Try
            utilitarios.GravaErroGeral(exErro, CytaRio.ModuloSistema.Outro_Sistema, True)
        Catch ex As Exception

        End Try
    End Sub

End Class
