' Adapts a DevExpress DateEdit to the on-screen keyboard. Character and space keys only focus it.
' Backspace clears both the shown text and EditValue, so the underlying value is emptied too.
Imports DevExpress.XtraEditors
Public Class cls_dateEdit
    Inherits cls_controle
    Private _controle As DateEdit

    Public Sub New(DateTime As DateEdit)

        _controle = DateTime

    End Sub
    Public Overrides Sub Escrever()
        _controle.Focus()

    End Sub

    Public Overrides Sub Apagar()
        _controle.Focus()
        _controle.Text = ""
        _controle.EditValue = Nothing
    End Sub

    Public Overrides Sub Espacar()
        _controle.Focus()
    End Sub

    ''' <summary>
    ''' Builds a slash-separated date from a digit string, reading one index back once the first
    ''' slash is added. For example, "01022023" becomes "01/02/2023". The implicit String-to-Date
    ''' assignment then parses that string with the current culture.
    ''' </summary>
    Private Function ConverterData(ByVal data As String) As Date

        Try
            Dim retorno As Date
            retorno = New Date()

            Dim str = ""
            For i = 0 To data.Length
                If i = 0 Or i = 1 Then

                    str = str + data.Chars(i)

                ElseIf i = 2 Then

                    str = str + "/"

                ElseIf i = 3 Or i = 4 Then

                    str = str + data.Chars(i - 1)

                ElseIf i = 5 Then

                    str = str + "/"
                    str = str + data.Chars(i - 1)

                Else

                    str = str + data.Chars(i - 1)

                End If

            Next

            retorno = str

            Return retorno

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
End Class
