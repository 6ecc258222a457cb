''' <summary>
''' Wraps clsBematechMetodos calls for a receipt printer: opening and closing the port, sending raw
''' control strings, printing text, cutting paper and reading status. Each method stores the
''' driver's return code in the shared iRetorno field and turns it into a Boolean, a message string
''' or a StatusImpressoraGeral. Exceptions are caught in every method and become False, the
''' exception message or ErroComunicacao.
''' </summary>
Public Class ImpressoraGeral
    ''' <summary>
    ''' Last driver return code, overwritten by each call and read only inside the method that set
    ''' it.
    ''' </summary>
    Dim iRetorno As Integer

    Public Function AcionaGaveta() As Boolean
        Try
            Dim bufConfiguraGateway As String
            bufConfiguraGateway = Chr(27) + "v" & Chr(140)
            ' The return code is stored but not checked, so True only means nothing threw.
            iRetorno = clsBematechMetodos.ComandoTX(bufConfiguraGateway, Len(bufConfiguraGateway))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function AcionaBuzzerBematechMp4000() As String
        Try
            Dim bufConfiguraGateway1 As String
            bufConfiguraGateway1 = Chr(27) + "(A" & Chr(4) & Chr(0) & "1" & Chr(255) & Chr(2) & Chr(1)
            ' The return value is discarded, so "OK" only means the call did not throw.
            clsBematechMetodos.ComandoTX(bufConfiguraGateway1, Len(bufConfiguraGateway1))
            Return "OK"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    Private Function PosicaoDireitaImpressora() As Boolean
        Try
            Dim bufEscrita As String
            bufEscrita = Chr(27) + "a" + Chr(0)
            ' Arguments follow BematechTexto's parameter order, so tLetra is 1 and enfatizado is 1
            ' here.
            iRetorno = clsBematechMetodos.FormataTX(bufEscrita, 1, 0, 0, 0, 1)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ImprimeTexto(textoImpressao As String) As Boolean
        Try
            ' Its result is ignored, so a positioning failure does not stop the text from being
            ' sent.
            PosicaoDireitaImpressora()
            iRetorno = clsBematechMetodos.FormataTX(textoImpressao, 3, 0, 0, 0, 1)
            ' Only code 1 counts as success and sends the positioning string again after the text;
            ' any other code returns False without it.
            Select Case iRetorno

                Case 0
                    Return False
                Case 1
                    PosicaoDireitaImpressora()
                    Return True
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Function BematechTexto(StrConteudoLinha As String,
                                   tLetra As Integer,
                                   italico As Integer,
                                   sublinhado As Integer,
                                   expandido As Integer,
                                   enfatizado As Integer) As String

        Try

            ' CR LF is appended so each call ends its line, e.g. "Total" is sent as "Total" +
            ' Chr(13) + Chr(10).
            iRetorno = clsBematechMetodos.FormataTX(StrConteudoLinha + Chr(13) + Chr(10), tLetra, italico, sublinhado, expandido, enfatizado)
            Select Case iRetorno

                Case 0
                    Return "Erro de comunicação"


                Case 1
                    Return "OK"


                Case Else
                    Return "Status não especificado!"

            End Select

        Catch ex As Exception
            Return ex.Message

        End Try

    End Function


    Public Function BematechDesconectar() As String
        Try
            iRetorno = clsBematechMetodos.FechaPorta()
            ' Any zero or negative code counts as a failure to close the port.
            If iRetorno <= 0 Then Return "Erro ao fechar a porta de comunicação"
            Return "OK"
        Catch ex As Exception

            Return ex.Message
        End Try
    End Function

    Public Function BematechAcionaGuilhotina(CorteTotal As Boolean) As String

        Try
            ' True sends 1 and False sends 0; a -2 reply is reported as an invalid parameter.
            If CorteTotal = True Then
                iRetorno = clsBematechMetodos.AcionaGuilhotina(1)
            Else
                iRetorno = clsBematechMetodos.AcionaGuilhotina(0)
            End If
            Select Case iRetorno

                Case 0
                    Return "Erro de comunicação"


                Case 1
                    Return "OK"

                Case -2
                    Return "Parâmetro Inválido"


                Case Else
                    Return "Status não especificado!"

            End Select
        Catch ex As Exception

            Return ex.Message
        End Try


    End Function

    Public Function BematechConecta(PortaConexao As String) As Boolean
        Try
            iRetorno = clsBematechMetodos.ConfiguraModeloImpressora(5)
            ' This overwrites the model-configuration code, so only the port-opening result
            ' decides: 1 gives True, 0 or -1 gives False.
            iRetorno = clsBematechMetodos.IniciaPorta(PortaConexao)

            If iRetorno <= 0 Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function



    Public Function BematechStatus() As StatusImpressoraGeral
        Try
            iRetorno = clsBematechMetodos.Le_Status()
            ' Codes 40, 68, 79 and 144 all map to OffLine; an unlisted code such as 16 gives
            ' NaoIdentificado.
            Select Case iRetorno
                Case 0
                    Return StatusImpressoraGeral.ErroComunicacao
                Case 5
                    Return StatusImpressoraGeral.ImpressoraPoucoPapel
                Case 9
                    Return StatusImpressoraGeral.TampaAberta
                Case 24
                    Return StatusImpressoraGeral.OnLine
                Case 32
                    Return StatusImpressoraGeral.ImpressoraSemPapel
                Case 40
                    Return StatusImpressoraGeral.OffLine
                Case 68
                    Return StatusImpressoraGeral.OffLine
                Case 79
                    Return StatusImpressoraGeral.OffLine
                Case 144
                    Return StatusImpressoraGeral.OffLine
                Case Else
                    Return StatusImpressoraGeral.NaoIdentificado
            End Select
        Catch ex As Exception
            ' A thrown exception looks the same to callers as code 0.
            Return StatusImpressoraGeral.ErroComunicacao
        End Try

    End Function

End Class
