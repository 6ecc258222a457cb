' The operations that callers name as Criptografia.CRIPTOGRAFAR / Criptografia.DESCRIPTOGRAFAR.
Partial Public Class Criptografia

    Public Enum Operacao
        CRIPTOGRAFAR
        DESCRIPTOGRAFAR
    End Enum

    Public Const CRIPTOGRAFAR As Operacao = Operacao.CRIPTOGRAFAR
    Public Const DESCRIPTOGRAFAR As Operacao = Operacao.DESCRIPTOGRAFAR

End Class
