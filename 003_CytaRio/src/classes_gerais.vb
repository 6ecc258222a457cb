' Holds default font, alignment and color settings for grid headers and rows, plus a helper that
' encrypts and decrypts text with a symmetric algorithm. Criptografia chooses its algorithm in the
' constructor. Each Encrypt or Decrypt call then derives key bytes from the stored key string
' through GetKey, sets a fixed IV through SetIV, and runs the transform through a CryptoStream
' over a MemoryStream. Encrypted output is Base64 text, and both directions return Nothing instead
' of throwing. GetKey can shorten the stored key, which changes what the Key property returns
' afterwards.
Imports System.Drawing
Imports DevExpress.Utils
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Public Class cls_configuracao_grid_cabecalho
    'Propriedades de configuração do cabeçalho do grid
    Public Property nomeFonte As String = "Roboto"
    Public Property tamanhoFonte As Integer = 14
    Public Property estiloFonte As FontStyle = FontStyle.Regular
    Public Property alinhamentoHorizontal As HorzAlignment = HorzAlignment.Near
    ''' <summary>
    ''' Unlike the row class, this property has no initializer, so it holds the enum's default value
    ''' until it is set.
    ''' </summary>
    Public Property alinhamentoVertical As VertAlignment
    Public Property corBackColor As System.Drawing.Color = Color.FromArgb(132, 138, 143)
    Public Property corForeColor As System.Drawing.Color = Color.White
End Class

Public Class cls_configuracao_grid_linha 'Configuração de linha, conteúdo das colunas
    'Propriedade de configuração do grid
    Public Property alinhamentoHorizontal As HorzAlignment = HorzAlignment.Near
    Public Property alinhamentoVertical As VertAlignment = VertAlignment.Center
    Public Property alturaLinhas As Integer = -1
    Public Property corForeColorFoco As System.Drawing.Color = Color.White
    Public Property corBackColorFoco As System.Drawing.Color = Color.FromArgb(0, 153, 203)

    Public Property nomeFonte As String = "Roboto"
    Public Property tamanhoFonte As Integer = 10
    Public Property estiloFonte As FontStyle = FontStyle.Regular
    Public Property alinhamento As HorzAlignment = HorzAlignment.Near
End Class
Partial Public Class Criptografia
    ''' <summary>
    ''' Stays empty with the parameterless constructor until Key is set, and GetKey may overwrite it
    ''' with a truncated copy.
    ''' </summary>
    Private _key As String = String.Empty
    Private _cryptProvider As CryptProvider
    ''' <summary>
    ''' Created once by a constructor and reused by every Encrypt and Decrypt call, which reassign
    ''' its Key and IV each time.
    ''' </summary>
    Private _algorithm As SymmetricAlgorithm

    ''' <summary>
    ''' Construtor, instancia um objeto Criptografia com Rijndael por padrão
    ''' </summary>
    Public Sub New()
        Me._algorithm = New RijndaelManaged()
        Me._algorithm.Mode = CipherMode.CBC
        Me._cryptProvider = CryptProvider.Rijndael
    End Sub

    ''' <summary>
    ''' Construtor, instancia um objeto seguindo configurações definidas
    ''' </summary>
    ''' <param name="cryptProvider">Tipo de criptografia</param>
    ''' <param name="key">Chave secreta que será usada para criptografar/descriptografar</param>
    Public Sub New(cryptProvider As CryptProvider, key As String)
        Me._key = key
        Select Case cryptProvider
            Case cryptProvider.Rijndael
                Me._algorithm = New RijndaelManaged()
                Me._cryptProvider = cryptProvider


            Case cryptProvider.RC2
                Me._algorithm = New RC2CryptoServiceProvider()
                Me._cryptProvider = cryptProvider


            Case cryptProvider.DES
                Me._algorithm = New DESCryptoServiceProvider()
                Me._cryptProvider = cryptProvider


            Case cryptProvider.TripleDES
                Me._algorithm = New TripleDESCryptoServiceProvider()
                Me._cryptProvider = cryptProvider

        End Select
        ' Every provider is switched to CBC mode, which is why SetIV must supply an IV before each
        ' transform.
        Me._algorithm.Mode = CipherMode.CBC
    End Sub

    ''' <summary>
    ''' Retorna um array de bytes gerado a partir da chave secreta
    ''' </summary>
    Public Overloads Function GetKey() As Byte()
        Dim concatenate As String = String.Empty
        Dim keyLength As Integer = 0
        ' Only the first legal size range is consulted. For Rijndael (min 128, max 256, step 64
        ' bits), a 20-character key is 160 bits, so validSize = 128 + ceil(32/64)*64 = 192 and
        ' keyLength becomes 24 bytes.
        If Me._algorithm.LegalKeySizes.Length > 0 Then
            Dim currentProposedKeySize As Integer = (Me._key.Length * 8)
            Dim diff As Integer = Me._algorithm.LegalKeySizes(0).MinSize
            Dim maxLength As Integer = Me._algorithm.LegalKeySizes(0).MaxSize
            Dim skipLength As Integer = Me._algorithm.LegalKeySizes(0).SkipSize
            ' A key longer than the maximum is cut to maxLength/8 characters and stored back.
            ' Under Rijndael a 40-character key becomes 32 characters, keyLength stays 0, and 32
            ' bytes are derived.
            If currentProposedKeySize > maxLength Then

                Dim maxKeyString As String = Me._key.Substring(0, CInt((maxLength / 8)))
                Me._key = maxKeyString

            ElseIf currentProposedKeySize < maxLength Then

                Dim validSize As Integer = 0
                If currentProposedKeySize > diff Then
                    validSize = diff + CInt(Math.Ceiling((currentProposedKeySize - diff) / skipLength)) * skipLength

                Else
                    validSize = diff

                End If

                ' When the key already matches a legal size, such as 24 characters under Rijndael,
                ' keyLength stays 0 and the key's own length decides the byte count.
                If currentProposedKeySize < validSize Then
                    keyLength = validSize \ 8
                End If
            End If
        End If

        Dim pdb As New PasswordDeriveBytes(Me._key, Encoding.ASCII.GetBytes(concatenate))
        ' The byte count is the larger of the rounded-up size and the character count. For
        ' example, a 10-character Rijndael key is 80 bits, so validSize is 128 and the call
        ' returns max(16, 10) = 16 bytes.
        Return pdb.GetBytes(Math.Max(keyLength, Me._key.Length))

    End Function
    ''' <summary>
    ''' The IV length must equal the algorithm's block size: 16 bytes for Rijndael's default 128-bit
    ''' block, and 8 bytes for the 64-bit blocks of RC2, DES and TripleDES.
    ''' </summary>
    Private Sub SetIV()
        Select Case Me._cryptProvider
            Case CryptProvider.Rijndael
                Me._algorithm.IV = New Byte() {15, 111, 19, 46, 53, 194, 205, 249, 5, 70, 156, 234, 168, 75, 115, 204}


            Case Else
                Me._algorithm.IV = New Byte() {15, 111, 19, 46, 53, 194, 205, 249}

        End Select
    End Sub

    ''' <summary>
    ''' Criptografa um texto e retorna ele criptografado (Base64), ou NULO em caso de exceção
    ''' </summary>
    ''' <param name="texto">Texto a ser criptografado</param>
    ''' <returns>Texto criptografado</returns>
    Public Function Encrypt(texto As String) As String
        Try

            Dim textoBytes As Byte() = Encoding.UTF8.GetBytes(texto)
            Dim key As Byte() = Me.GetKey()
            Me._algorithm.Key = key
            ' Key is assigned before SetIV, and both are set before CreateEncryptor, because the
            ' transform takes them when it is created.
            Me.SetIV()
            Dim transform As ICryptoTransform = Me._algorithm.CreateEncryptor()
            Dim stream As New MemoryStream

            Using cryptoStream As New CryptoStream(stream, transform, CryptoStreamMode.Write)
                cryptoStream.Write(textoBytes, 0, textoBytes.Length)
                ' Writes the final padded block; without it the last partial block would be
                ' missing from the stream.
                cryptoStream.FlushFinalBlock()
                Dim encrypted As Byte() = stream.ToArray
                Return Convert.ToBase64String(encrypted, 0, encrypted.GetLength(0))
            End Using
        Catch ex As Exception
            ' Any failure, including a key size the algorithm rejects, yields Nothing, so callers
            ' must check for it.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Descriptografa um texto e retorna ele descriptografado, ou NULO em caso de exceção
    ''' </summary>
    ''' <param name="textoCriptografado">Texto criptografado</param>
    ''' <returns>Texto descriptografado</returns>
    Public Function Decrypt(textoCriptografado As String) As String

        Try
            ' Text that is not valid Base64 throws here and ends up as Nothing.
            Dim textoBytes As Byte() = Convert.FromBase64String(textoCriptografado)
            Dim key As Byte() = Me.GetKey()
            Me._algorithm.Key = key
            Me.SetIV()
            Dim criptoTransformar As ICryptoTransform = Me._algorithm.CreateDecryptor()
            Dim memoryStream As New MemoryStream(textoBytes, 0, textoBytes.Length)

            Using cryptoStream As New CryptoStream(memoryStream, criptoTransformar, CryptoStreamMode.Read)

                ' StreamReader defaults to UTF-8, matching the encoding Encrypt used.
                Dim reader As New StreamReader(cryptoStream)

                Return reader.ReadToEnd()
            End Using
        Catch ex As Exception
            ' A wrong key or corrupted data typically fails when the padding is removed, and that
            ' also returns Nothing.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A new key takes effect on the next Encrypt or Decrypt call, where GetKey derives fresh bytes
    ''' from it.
    ''' </summary>
    Public Property Key() As String
        Set(value As String)
            Me._key = value
        End Set
        Get
            Return Me._key
        End Get
    End Property
End Class
''' <summary>
''' Declares no members.
''' </summary>
Public Class cls_fiscal

End Class
