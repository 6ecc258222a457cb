''' <summary>
''' Holds two text messages returned after a request, one from the manager and one from SEFAZ, each
''' behind a plain read/write property with no checks; both start as Nothing.
''' </summary>
Public Class RespostaServidor

    Private _mensangemGerenciador As String
    Private _mesagemSefaz As String

    Public Property MesagemSefaz() As String
        Get
            Return _mesagemSefaz
        End Get
        Set(value As String)
            _mesagemSefaz = value
        End Set
    End Property


    Public Property MensangemGerenciador() As String
        Get
            Return _mensangemGerenciador
        End Get
        Set(value As String)
            _mensangemGerenciador = value
        End Set
    End Property

End Class
