' Declares delegate types: a progress callback taking maximum, current step and status text, and a
' parameterless one.
Partial Public Class cls_database

#Region "Eventos"

    Public Delegate Sub AtualizaStatusEventHandler(max As Integer, atual As Integer, status As String)

#End Region

    Public Delegate Sub funcao()

End Class
