' Wraps a native fingerprint-reader library through P/Invoke and adds file storage around it.
' IniciaLeitor starts the reader and ObterBiometria captures a template and saves it as a
' timestamp-named .tpl file in a TempImg folder beside the executable. ComparaBiometria reads two
' such files back by name and asks the library whether they match, and FinalizaLeitor shuts the
' reader down. Each public method reports success as a Boolean and leaves its explanation in
' _ocorrencia, which callers read through Ocorrencia.
Option Strict On
Imports System.Runtime.InteropServices
Imports System.IO

Public Class cls_biometria

    ''' <summary>
    ''' Last outcome text. It holds a mapped status message, an exception message or a comparison
    ''' verdict, but after a successful capture it holds the generated file name instead.
    ''' </summary>
    Private _ocorrencia As String
    ''' <summary>
    ''' Full path of the last file written by ObterBiometria; only that method sets it internally.
    ''' </summary>
    Private _caminhoCompletoImagem As String
    ''' <summary>
    ''' Upper bound 669 gives 670 elements; ObterBiometria replaces this array with each captured
    ''' buffer.
    ''' </summary>
    Private _imagem As Byte() = New Byte(669) {}

    <DllImport("CIS_SDK.dll", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)>
    Private Shared Function CIS_SDK_Versao() As IntPtr
    End Function

    <DllImport("CIS_SDK.dll", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)>
    Private Shared Function CIS_SDK_Biometrico_Iniciar() As Integer
    End Function

    <DllImport("CIS_SDK.dll", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)>
    Private Shared Function CIS_SDK_Biometrico_LerDigital_RetornoPonteiro(ByRef iRetorno As Integer) As IntPtr
    End Function

    <DllImport("CIS_SDK.dll", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function CIS_SDK_Biometrico_CompararDigital(bAmostra1() As Byte, bAmostra2() As Byte) As Integer
    End Function

    <DllImport("CIS_SDK.dll", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)>
    Private Shared Function CIS_SDK_Biometrico_Finalizar() As Integer
    End Function

    <DllImport("CIS_SDK.dll", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)>
    Private Shared Function CIS_SDK_Biometrico_CancelarLeitura() As Integer
    End Function

    <DllImport("CIS_SDK.dll", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function CIS_SDK_Biometrico_LerWSQ(ByRef iRetorno As Integer, ByRef iSize As Integer) As IntPtr
    End Function

    <DllImport("CIS_SDK.dll", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function CIS_SDK_Biometrico_LerDigitalComImagem(pTemplate As IntPtr, ByRef iTemplate As Integer, pImagem As IntPtr, ByRef iImagem As Integer, iFundoBranco As Integer, iTipoImagem As Integer) As Integer
    End Function


    ''' <summary>
    ''' Turns a library status code into Portuguese text for _ocorrencia. For example, -23 yields
    ''' "LEITOR NAO CONECTADO", and any code not listed, such as -3, falls to Case Else.
    ''' </summary>
    Private Function TrataError(ByVal numeroError As Integer) As String
        Try
            Select Case numeroError

                Case 0 : Return "COMANDO NAO EXECUTADO"
                Case 1 : Return "COMANDO EXECUTADO COM SUCESSO"
                Case -1 : Return "LEITOR INCOMPATIVEL COM SDK"
                Case -2 : Return "DIGITAIS NAO SAO IGUAIS"
                Case -10 : Return "ERRO DESCONHECIDO"
                Case -11 : Return "FALTA DE MEMORIA"
                Case -12 : Return "ARGUMENTO INVALIDO"
                Case -13 : Return "SDK JA EM USO"
                Case -14 : Return "TEMPLATE INVALIDO"
                Case -15 : Return "ERRO INTERNO"
                Case -16 : Return "NAO HABILITADO PARA CAPTURAR DIGITAL"
                Case -17 : Return "CANCELADO PELO USUARIO"
                Case -18 : Return "LEITURA NÃO POSSIVEL"
                Case -21 : Return "ERRO DESCONHECIDO"
                Case -22 : Return "SDK NAO FOI INICIADO"
                Case -23 : Return "LEITOR NAO CONECTADO"
                Case -24 : Return "ERRO NO LEITOR"
                Case -25 : Return "FRAME DE DADOS VAZIO"
                Case -26 : Return "ORIGEM FALSA (FAKE)"
                Case -27 : Return "HARDWARE INCOMPATIVEL"
                Case -28 : Return "FIRMWARE INCOMPATIVEL"
                Case -29 : Return "FRAME ALTERADO"

                Case Else : Return "Erro não documentado!"

            End Select

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function


    ''' <summary>
    ''' Only status 1 counts as started. Any other code is translated and stored so the caller can
    ''' read why through Ocorrencia.
    ''' </summary>
    Public Function IniciaLeitor() As Boolean
        Try
            Dim errorNumber As Integer = CIS_SDK_Biometrico_Iniciar()

            If errorNumber <> 1 Then
                _ocorrencia = TrataError(errorNumber)
                Return False
            End If
            Return True

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Success here means only that the native call returned without an exception, because the
    ''' status code it returns is not examined.
    ''' </summary>
    Public Function FinalizaLeitor() As Boolean
        Try
            Dim errorNumber As Integer = 1
            errorNumber = CIS_SDK_Biometrico_Finalizar()
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Arguments are bare file names resolved under StartupPath\TempImg, typically the names
    ''' ObterBiometria left in Ocorrencia. A missing file raises an exception that the Catch turns
    ''' into a False result.
    ''' </summary>
    Public Function ComparaBiometria(imagemPai As String, imagemFilha As String) As Boolean
        Try
            Dim errorRetorno As Integer
            Dim bytesPai As Byte() = New Byte(669) {}
            Dim bytesFilha As Byte() = New Byte(669) {}

            bytesPai = My.Computer.FileSystem.ReadAllBytes((Application.StartupPath + "\TempImg\" + imagemPai))
            bytesFilha = My.Computer.FileSystem.ReadAllBytes((Application.StartupPath + "\TempImg\" + imagemFilha))


            errorRetorno = CIS_SDK_Biometrico_CompararDigital(bytesPai, bytesFilha)

            If errorRetorno = 1 Then
                _ocorrencia = "Digitais iguais"
                Return True
            Else
                ' Erro '
                If errorRetorno = -2 Then
                    _ocorrencia = "As digitais são DIFERENTES"
                    Return False
                Else
                    _ocorrencia = TrataError(errorRetorno)
                    Return False
                End If

            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads a fingerprint, copies the native template into managed memory, and writes it to disk
    ''' under a name built from the current time down to the millisecond.
    ''' </summary>
    Public Function ObterBiometria() As Boolean
        Dim errorNumber As Integer
        Try
            Dim NomeArquivo As String

            ' Day, month, year, hour, minute, second and millisecond are joined zero-padded with no
            ' separators.
            NomeArquivo = Date.Now.ToString("ddMMyyyyHHmmssfff", System.Globalization.CultureInfo.InvariantCulture) & ".tpl"

            Dim ptrData As IntPtr = IntPtr.Zero
            ' errorNumber is filled ByRef by the native call, so it must be checked before ptrData
            ' is used.
            ptrData = CIS_SDK_Biometrico_LerDigital_RetornoPonteiro(errorNumber)

            If errorNumber <> 1 Then
                _ocorrencia = "Erro Leitura: " + TrataError(errorNumber)
                Return False
            End If

            Dim buffer As Byte() = New Byte(669) {}

            ' Bytes are copied out of native memory before any file work, so the saved data no
            ' longer depends on that pointer.
            Marshal.Copy(ptrData, buffer, 0, 669)

            ' Creates the folder on the first capture so the FileStream below can open its path.
            If Not Directory.Exists(Application.StartupPath + "\TempImg") Then
                Directory.CreateDirectory(Application.StartupPath + "\TempImg")
            End If

            ' Two captures within the same millisecond would share a name, so an existing file is
            ' deleted before writing.
            If File.Exists((Application.StartupPath + "\TempImg\" + NomeArquivo)) Then
                File.Delete((Application.StartupPath + "\TempImg\" + NomeArquivo))
            End If

            _imagem = buffer
            Dim fs As New FileStream((Application.StartupPath + "\TempImg\" + NomeArquivo), FileMode.Create)
            fs.Write(buffer, 0, 669)
            fs.Close()

            ' On success Ocorrencia carries the file name rather than a message, ready to pass to
            ' ComparaBiometria.
            _ocorrencia = NomeArquivo
            _caminhoCompletoImagem = Application.StartupPath + "\TempImg\" + NomeArquivo
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Reads the version as an ANSI string from the library's pointer. Any exception is rethrown as
    ''' a plain Exception carrying only the original message.
    ''' </summary>
    Public Function ObterVersao() As String
        Try
            Dim ptrData As IntPtr = IntPtr.Zero
            ptrData = CIS_SDK_Versao()
            Return Marshal.PtrToStringAnsi(ptrData)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Property CaminhoCompletoImagem As String
        Get
            Return _caminhoCompletoImagem
        End Get
        Set(ByVal value As String)
            _caminhoCompletoImagem = value
        End Set
    End Property

    Public Property Imagem As Byte
        Get
            Return _imagem(669)
        End Get
        Set(ByVal value As Byte)
            _imagem(669) = value
        End Set
    End Property

    ''' <summary>
    ''' Read this after any public method to learn the outcome text described for _ocorrencia.
    ''' </summary>
    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(ByVal value As String)
            _ocorrencia = value
        End Set
    End Property

End Class
