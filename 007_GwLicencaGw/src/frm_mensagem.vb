''' <summary>
''' The licence module's notice (e.g. the days left before the licence expires): the text goes in lblMsg1 and the
''' button closes it.
''' </summary>
Public Class frm_mensagem

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

End Class
