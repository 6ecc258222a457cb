Imports System.Diagnostics

''' <summary>
''' Splash form that ends the whole process on load if another process with this process's name, but
''' a different Id, is running.
''' </summary>
Public NotInheritable Class frm_splash

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frm_splash_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim thisproc As Process = Process.GetCurrentProcess
        Dim existsProc = Process.GetProcessesByName(thisproc.ProcessName).Any(Function(P) P.Id <> thisproc.Id)
        If existsProc Then
            End
        End If
    End Sub

End Class
