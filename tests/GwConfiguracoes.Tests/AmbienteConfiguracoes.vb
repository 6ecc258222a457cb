Imports System.IO

''' <summary>
''' A working folder of the tests' own (under Mono the code's C:\EvraFen\X is a file of that name in it), with no licence
''' file: Gwlicenca.gws is never written. GwConfiguracoes names its INI files from the program's folder
''' (Path.Combine(Application.StartupPath, name)); the tests hand it full names in this folder instead, since the test host's
''' folder is the SDK's.
''' </summary>
Public NotInheritable Class AmbienteConfiguracoes
    Implements IDisposable

    Public ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "GwConfiguracoes.Tests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly _pastaAnterior As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(Pasta)
        Environment.CurrentDirectory = Pasta
    End Sub

    ''' <summary>A full name in the folder, after removing any file of that name under any case.</summary>
    Public Function NovoArquivo(nome As String) As String
        For Each f In Directory.GetFiles(Pasta)
            If String.Equals(Path.GetFileName(f), nome, StringComparison.OrdinalIgnoreCase) Then File.Delete(f)
        Next
        Return Path.Combine(Pasta, nome)
    End Function

    ''' <summary>The message of the innermost exception (a failed module start wraps the licence's refusal).</summary>
    Public Shared Function Causa(ex As Exception) As String
        While ex.InnerException IsNot Nothing
            ex = ex.InnerException
        End While
        Return ex.Message
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _pastaAnterior
        Try
            Directory.Delete(Pasta, True)
        Catch
        End Try
    End Sub
End Class
