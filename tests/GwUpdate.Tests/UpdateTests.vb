Imports System.IO
Imports System.Threading
Imports Ionic.Zip
Imports Xunit

''' <summary>
''' The update of GwUpdate, run as the program runs: GwUpdate.exe started from its own folder (a copy of the build
''' output in the system's temp folder, removed at the end), since the update replaces the files of the folder the
''' program starts from (Application.StartupPath). The vendor's server is the stand-in UpdateServidor on 127.0.0.1,
''' reached through [URLS] UPDATE of Gwconfig.ini.
''' </summary>
Public Class UpdateTests
    Implements IDisposable

    Private ReadOnly _pasta As String = Path.Combine(Path.GetTempPath(), "GwUpdate.Tests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly _servidor As New UpdateServidor.ServidorUpdate()

    Public Sub New()
        Directory.CreateDirectory(_pasta)
        Dim saida As String = Path.GetDirectoryName(New Uri(GetType(GwUpdate.cls_update).Assembly.CodeBase).LocalPath)
        For Each arquivo In Directory.GetFiles(saida)
            File.Copy(arquivo, Path.Combine(_pasta, Path.GetFileName(arquivo)))
        Next
        File.WriteAllLines(Path.Combine(_pasta, "Gwconfig.ini"), {"[SERVIDOR]", "SERVER=127.0.0.1", "PORTA=3306", "[URLS]", "UPDATE=" & _servidor.Url})
    End Sub

    ''' <summary>A GwUpdate.zip: arquivos.json listing the files, and each file.</summary>
    Private Function CriaZip(ParamArray arquivos As (nome As String, conteudo As Byte())()) As String
        Dim caminho As String = Path.Combine(_pasta, "zip", "GwUpdate.zip")
        Directory.CreateDirectory(Path.GetDirectoryName(caminho))
        Using zip As New ZipFile()
            zip.AddEntry("arquivos.json", "[" & String.Join(",", arquivos.Select(Function(a) "{""arquivo"":""" & a.nome & """}")) & "]")
            For Each a In arquivos
                zip.AddEntry(a.nome, a.conteudo)
            Next
            zip.Save(caminho)
        End Using
        Return caminho
    End Function

    ''' <summary>Runs GwUpdate.exe in its folder and waits for it to end.</summary>
    Private Sub ExecutaUpdate()
        Dim info As New ProcessStartInfo("mono", "GwUpdate.exe") With {.WorkingDirectory = _pasta, .UseShellExecute = False}
        Using programa As Process = Process.Start(info)
            If Not programa.WaitForExit(90000) Then
                programa.Kill()
                Assert.Fail("GwUpdate não terminou")
            End If
        End Using
    End Sub

    ''' <summary>A GwGeradorBd.exe for the zip: a program that leaves gerador_iniciado.txt in its folder when it runs.</summary>
    Private Function CriaGerador() As Byte()
        Dim gerador As String = Path.Combine(_pasta, "zip", "GwGeradorBd.exe")
        Directory.CreateDirectory(Path.GetDirectoryName(gerador))
        Dim resultado = New Microsoft.CSharp.CSharpCodeProvider().CompileAssemblyFromSource(
            New CodeDom.Compiler.CompilerParameters() With {.GenerateExecutable = True, .OutputAssembly = gerador},
            "class P { static void Main() { System.IO.File.WriteAllText(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, ""gerador_iniciado.txt""), ""ok""); } }")
        Assert.False(resultado.Errors.HasErrors)
        Return File.ReadAllBytes(gerador)
    End Function

    ''' <summary>Checks what the update left: the replaced file, the published zip and the started generator.</summary>
    Private Sub ConfereAtualizacao()
        Assert.Equal("GET /download/GwUpdate.zip", Assert.Single(_servidor.Pedidos))
        Assert.Equal("versão nova", File.ReadAllText(Path.Combine(_pasta, "GwTesteUpdate.txt")))
        Assert.True(File.Exists(Path.Combine(_pasta, "GwServer", "Publish", "Content", "GwUpdate", "GwUpdate.zip")))
        Dim marca As String = Path.Combine(_pasta, "gerador_iniciado.txt")
        For i As Integer = 1 To 100
            If File.Exists(marca) Then Exit For
            Thread.Sleep(100)
        Next
        Assert.True(File.Exists(marca), "GwGeradorBd.exe não foi iniciado")
    End Sub

    ''' <summary>
    ''' The automatic update (GwUpdate.ini [COMANDO] AUTOMATICO=OK, as GwVendas leaves it): the zip is downloaded from
    ''' the provider at once, the services are stopped (through nssm.exe) while the program files are replaced and started
    ''' again, the flag is cleared and the GwGeradorBd.exe that the zip brought is started.
    ''' </summary>
    <Fact>
    Public Sub AtualizacaoAutomaticaBaixaDoProvedorSubstituiEIniciaOGerador()
        File.WriteAllText(Path.Combine(_pasta, "GwTesteUpdate.txt"), "versão antiga")
        _servidor.ArquivoZip = CriaZip(("GwGeradorBd.exe", CriaGerador()), ("GwTesteUpdate.txt", Text.Encoding.UTF8.GetBytes("versão nova")))
        File.WriteAllLines(Path.Combine(_pasta, "C:\EvraFen\GwUpdate.ini"), {"[COMANDO]", "AUTOMATICO=OK"})
        ' The service manager (nssm.exe of the program folder): a script that notes each call.
        File.WriteAllText(Path.Combine(_pasta, "nssm.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & Path.Combine(_pasta, "nssm.txt") & """" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(_pasta, "nssm.exe") & """").WaitForExit()

        ExecutaUpdate()

        ConfereAtualizacao()
        Dim servicos = File.ReadAllLines(Path.Combine(_pasta, "nssm.txt"))
        Assert.Equal({"stop GwGerenciadorWeb", "stop GwImpressor", "stop GwSat"}, servicos.Take(3).OrderBy(Function(c) c))
        Assert.Equal({"start GwGerenciadorWeb", "start GwImpressor", "start GwSat"}, servicos.Skip(3).OrderBy(Function(c) c))
        Assert.DoesNotContain("AUTOMATICO=OK", File.ReadAllText(Path.Combine(_pasta, "C:\EvraFen\GwUpdate.ini")))
    End Sub

    ''' <summary>
    ''' On the server without the automatic command, the program waits for a manual pick and, when none comes, starts
    ''' the same update from the provider when its countdown ends.
    ''' </summary>
    <Fact>
    Public Sub NoServidorSemComandoAContagemTerminaEAtualizaDoProvedor()
        File.WriteAllText(Path.Combine(_pasta, "GwTesteUpdate.txt"), "versão antiga")
        _servidor.ArquivoZip = CriaZip(("GwGeradorBd.exe", CriaGerador()), ("GwTesteUpdate.txt", Text.Encoding.UTF8.GetBytes("versão nova")))

        ExecutaUpdate()

        ConfereAtualizacao()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _servidor.Dispose()
        Try
            Directory.Delete(_pasta, True)
        Catch ex As IOException
        End Try
    End Sub

End Class
