''' <summary>
''' Names four symmetric ciphers; Rijndael is 0, so an unset variable holds Rijndael.
''' </summary>
Public Enum CryptProvider
    Rijndael
    RC2
    DES
    TripleDES
End Enum
