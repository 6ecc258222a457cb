' Encrypts a text with Rijndael under one key and checks that the output is non-empty and differs
' from it, that the same key restores it and that another key does not.
Imports CytaRio
Imports Xunit

Public Class CriptografiaTests

    <Fact>
    Public Sub TextoCriptografadoVoltaComAMesmaChaveENaoComOutra()
        Dim texto = "Loja 1 - PC 02; vencimento 2027-01-31"
        Dim cifrado = New Criptografia(CryptProvider.Rijndael, "ChaveLoja2026-01").Encrypt(texto)

        Assert.False(String.IsNullOrEmpty(cifrado))
        Assert.NotEqual(texto, cifrado)
        Assert.Equal(texto, New Criptografia(CryptProvider.Rijndael, "ChaveLoja2026-01").Decrypt(cifrado))
        Assert.NotEqual(texto, New Criptografia(CryptProvider.Rijndael, "OutraChave202699").Decrypt(cifrado))
    End Sub

End Class
