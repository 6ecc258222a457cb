' Shows an exception's message in a critical message box, and shows any failure while doing so the
' same way.
Imports MySql.Data.MySqlClient

Public Class cls_erros
    Sub New()
    End Sub
    Public Sub GravaErro(ex As Exception)
        Try
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        Catch ex1 As Exception
            MsgBox(ex1.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub


End Class
