' Drives WelvoVan.ImpressoraGeral through connect, print, cut, drawer, buzzer and disconnect, and
' checks what reached the printer by reading back the text file mp2032_impressao.txt. The
' constructor disconnects and deletes that file, so each test reads only its own output. Dispose
' disconnects again so no port stays open for the next test.
Imports System.IO
Imports Xunit

' Tests of WelvoVan.ImpressoraGeral through the MP2032.dll stand-in of stubs/native (libgwmp2032.so, mapped by the
' part's dllmap), which keeps what the printer receives in mp2032_impressao.txt in the working folder.
Public Class ImpressoraGeralTests
    Implements IDisposable

    Private ReadOnly _impressora As New WelvoVan.ImpressoraGeral
    Private ReadOnly _saida As String = Path.Combine(Environment.CurrentDirectory, "mp2032_impressao.txt")

    Public Sub New()
        ' The result is ignored: with no port open, disconnecting returns an error message rather
        ' than "OK", as the last-but-one test shows.
        _impressora.BematechDesconectar()
        If File.Exists(_saida) Then File.Delete(_saida)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _impressora.BematechDesconectar()
    End Sub

    ''' <summary>
    ''' Returns an empty string when nothing was written, so DoesNotContain checks pass and Contains
    ''' checks fail instead of throwing on a missing file.
    ''' </summary>
    Private Function Impresso() As String
        Return If(File.Exists(_saida), File.ReadAllText(_saida, Text.Encoding.UTF8), "")
    End Function

    <Fact>
    Public Sub ImprimeCortaAbreGavetaEApita()
        Assert.True(_impressora.BematechConecta("USB"))
        Assert.Equal(WelvoVan.StatusImpressoraGeral.OnLine, _impressora.BematechStatus())

        Assert.True(_impressora.ImprimeTexto("PEDIDO 12 - MESA 4" & vbCrLf & "1 x REFRIGERANTE  6,00" & vbCrLf))
        Assert.Equal("OK", _impressora.BematechAcionaGuilhotina(True))
        Assert.True(_impressora.AcionaGaveta())
        Assert.Equal("OK", _impressora.AcionaBuzzerBematechMp4000())
        Assert.Equal("OK", _impressora.BematechDesconectar())

        Dim texto As String = Impresso()
        Dim pedido As Integer = texto.IndexOf("PEDIDO 12 - MESA 4")
        Dim corte As Integer = texto.IndexOf(Chr(27) & "i")
        Dim gaveta As Integer = texto.IndexOf(Chr(27) & "v")
        Dim buzzer As Integer = texto.IndexOf(Chr(27) & "(A")
        ' The order text must come first, then the cut, drawer and buzzer escape sequences, in the
        ' order they were sent; the file text is the failure message.
        Assert.True(pedido >= 0 AndAlso corte > pedido AndAlso gaveta > corte AndAlso buzzer > gaveta, texto)
        Assert.Contains("1 x REFRIGERANTE  6,00", texto)
    End Sub

    <Fact>
    Public Sub TextoAcentuadoChegaAImpressora()
        _impressora.BematechConecta("USB")

        Assert.True(_impressora.ImprimeTexto("2 x PÃO DE QUEIJO  9,00" & vbCrLf))

        ' The file is read as UTF-8, so this passes only if the accented characters arrive as
        ' written.
        Assert.Contains("2 x PÃO DE QUEIJO  9,00", Impresso())
    End Sub

    <Fact>
    Public Sub CorteParcialEnviaOutroComando()
        _impressora.BematechConecta("COM1")

        Assert.Equal("OK", _impressora.BematechAcionaGuilhotina(False))

        ' False asks for a partial cut, which writes ESC m and never the ESC i of the full cut.
        Assert.Contains(Chr(27) & "m", Impresso())
        Assert.DoesNotContain(Chr(27) & "i", Impresso())
    End Sub

    <Fact>
    Public Sub SemPortaAbertaNadaSaiEOStatusEErroDeComunicacao()
        ' With no connection, printing returns False, cut and disconnect return messages instead
        ' of "OK", and status reports ErroComunicacao.
        Assert.False(_impressora.ImprimeTexto("NAO DEVE SAIR"))
        Assert.Equal("Erro de comunicação", _impressora.BematechAcionaGuilhotina(True))
        Assert.Equal(WelvoVan.StatusImpressoraGeral.ErroComunicacao, _impressora.BematechStatus())
        Assert.Equal("Erro ao fechar a porta de comunicação", _impressora.BematechDesconectar())
        Assert.DoesNotContain("NAO DEVE SAIR", Impresso())
    End Sub

    <Fact>
    Public Sub PortaVaziaNaoConecta()
        Assert.False(_impressora.BematechConecta(""))
        Assert.Equal(WelvoVan.StatusImpressoraGeral.ErroComunicacao, _impressora.BematechStatus())
    End Sub
End Class
