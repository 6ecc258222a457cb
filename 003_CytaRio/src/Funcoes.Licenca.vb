' Funcoes: the encryption of the licence file Gwlicenca.gws (section names, keys and values), with the project's own key.
Partial Public Class Funcoes

    ''' <summary>
    ''' The key of the licence file. The class that held the first one is not in the tree; this one is the
    ''' project's own (made for this build), so a file is read only by the build that wrote its format.
    ''' </summary>
    Private Const ChaveArquivoLicenca As String = "dToc-fDzZDY2hyEADT0c%ZFH4RA17en5"

    ''' <summary>
    ''' Encrypts or decrypts one name or value of the licence file with ChaveArquivoLicenca. The encrypted text is
    ''' Base64 without its '=' padding, because an INI key name ends at the first '='; decrypting puts the padding
    ''' back. A text that does not decrypt with the key (or is empty) gives Nothing, as Criptografia does.
    ''' </summary>
    Public Function CriptografiaArquivoLicenca(texto As Object, operacao As CytaRio.Criptografia.Operacao) As String
        Dim valor As String = If(texto Is Nothing OrElse IsDBNull(texto), "", texto.ToString())
        If operacao = CytaRio.Criptografia.Operacao.CRIPTOGRAFAR Then
            Dim cifrado As String = Criptografar(valor, ChaveArquivoLicenca)
            Return If(cifrado Is Nothing, Nothing, cifrado.TrimEnd("="c))
        End If
        valor = valor.Trim()
        If valor = "" Then Return Nothing
        Return Descriptografa(valor & New String("="c, (4 - valor.Length Mod 4) Mod 4), ChaveArquivoLicenca)
    End Function

End Class
