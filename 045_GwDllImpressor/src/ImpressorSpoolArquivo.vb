' Stand-in for the Windows print spooler where no printer of that name is installed: the page's text goes to spool_impressao.txt in the run folder.
Imports System.IO

''' <summary>
''' Appends each page, under a line naming the printer and the time, to spool_impressao.txt in the
''' working folder, so that a printed document can be read back.
''' </summary>
Friend NotInheritable Class ImpressorSpoolArquivo

    Public Const Arquivo As String = "spool_impressao.txt"
    Private Shared ReadOnly trava As New Object

    Public Shared Sub Grava(nomeImpressora As String, texto As String)
        SyncLock trava
            File.AppendAllText(Arquivo, "=== " & nomeImpressora & " " & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " ===" & vbCrLf & texto & vbCrLf)
        End SyncLock
    End Sub

End Class
