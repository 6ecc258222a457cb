Imports System.IO
Imports System.Threading
Imports Xunit

Partial Public Class UpdateTests

    ''' <summary>
    ''' On a till (Gwconfig.ini's SERVER names the server, not this PC: 127.1 is 127.0.0.1 under another name), the update
    ''' comes from the local server's web server (stubs/ServidorClubeSms, PORTAWAMP) through its PDV API,
    ''' /GwApiPdv/api/util/download/?arquivo=GwUpdate/GwUpdate.zip, not from the provider.
    ''' </summary>
    <Fact>
    Public Sub NoTerminalAtualizaDoServidorLocal()
        Using local As New ServidorClubeSms.Servidor()
            File.WriteAllText(Path.Combine(_pasta, "GwTesteUpdate.txt"), "versão antiga")
            Dim zip = CriaZip(("GwGeradorBd.exe", CriaGerador()), ("GwTesteUpdate.txt", Text.Encoding.UTF8.GetBytes("versão nova")))
            ' The zip as the server keeps it for its tills.
            Using cliente As New Net.WebClient()
                cliente.UploadFile("http://127.0.0.1:" & local.Porta & "/GwApiPdv/api/util/UpLoadFile/?diretorio=GwUpdate", zip)
            End Using
            File.WriteAllLines(Path.Combine(_pasta, "Gwconfig.ini"), {"[SERVIDOR]", "SERVER=127.1", "PORTA=3306", "PORTAWAMP=" & local.Porta, "[URLS]", "UPDATE=" & _servidor.Url})

            ExecutaUpdate()

            Assert.Empty(_servidor.Pedidos)
            Assert.Equal("versão nova", File.ReadAllText(Path.Combine(_pasta, "GwTesteUpdate.txt")))
            Dim marca As String = Path.Combine(_pasta, "gerador_iniciado.txt")
            For i As Integer = 1 To 100
                If File.Exists(marca) Then Exit For
                Thread.Sleep(100)
            Next
            Assert.True(File.Exists(marca), "GwGeradorBd.exe não foi iniciado")
        End Using
    End Sub
End Class
