''' <summary>
''' Test form whose button opens the generator form modally and disposes it once it closes.
''' </summary>
Public Class frmTeste


    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Using gerador As New frm_gerador
            gerador.ShowDialog()
        End Using
    End Sub
End Class
