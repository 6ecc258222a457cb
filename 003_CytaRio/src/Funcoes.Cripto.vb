' Funcoes: encryption through the part's own Criptografia class (Rijndael), with the key that the caller names.
Partial Public Class Funcoes

    Private _chaveCriptografia As String = ""

    ''' <summary>The key that Criptografia(texto, operacao) uses; none is set by default.</summary>
    Public Property ChaveCriptografia As String
        Get
            Return _chaveCriptografia
        End Get
        Set(value As String)
            _chaveCriptografia = value
        End Set
    End Property

    ''' <summary>
    ''' Encrypts or decrypts texto with ChaveCriptografia (the part's class fits a short or empty key to the
    ''' algorithm's smallest size); Nothing for any failure.
    ''' </summary>
    Public Function Criptografia(texto As Object, operacao As CytaRio.Criptografia.Operacao) As String
        Dim valor As String = If(texto Is Nothing OrElse IsDBNull(texto), "", texto.ToString())
        If operacao = CytaRio.Criptografia.Operacao.CRIPTOGRAFAR Then Return Criptografar(valor, _chaveCriptografia)
        Return Descriptografa(valor, _chaveCriptografia)
    End Function

    ''' <summary>texto encrypted with chave (Base64); Nothing when it cannot be.</summary>
    Public Function Criptografar(texto As Object, chave As String) As String
        Dim c As New CytaRio.Criptografia(CryptProvider.Rijndael, If(chave, ""))
        Return c.Encrypt(If(texto Is Nothing OrElse IsDBNull(texto), "", texto.ToString()))
    End Function

    ''' <summary>texto decrypted with chave; Nothing when it cannot be.</summary>
    Public Function Descriptografa(texto As Object, chave As String) As String
        Dim c As New CytaRio.Criptografia(CryptProvider.Rijndael, If(chave, ""))
        Return c.Decrypt(If(texto Is Nothing OrElse IsDBNull(texto), "", texto.ToString()))
    End Function

End Class
