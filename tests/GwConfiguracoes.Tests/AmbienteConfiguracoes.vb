Imports System.IO

''' <summary>
''' A working folder of the tests' own (tests/Comum/Ambiente.vb, without the database; under Mono the code's C:\EvraFen\X is
''' a file of that name in it), with no licence file: Gwlicenca.gws is never written. GwConfiguracoes names its INI files
''' from the program's folder (Path.Combine(Application.StartupPath, name)); the tests hand it full names in this folder
''' instead, since the test host's folder is the SDK's.
''' </summary>
Public NotInheritable Class AmbienteConfiguracoes
    Inherits Ambiente

    Public Sub New()
        MyBase.New("GwConfiguracoes.Tests", banco:=False)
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
End Class
