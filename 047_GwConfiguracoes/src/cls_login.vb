''' <summary>
''' Holds a login's code, password and the name of the field in focus as plain strings, without
''' validation; defineCampoEmFoco sets the same field as the CampoEmFoco setter.
''' </summary>
Public Class cls_login

#Region "Atributos"

    Private _senha As String
    Private _codigo As String
    Private _campoEmFoco As String

#End Region

#Region "Propriedades"

    Public Property CampoEmFoco As String
        Get
            Return _campoEmFoco
        End Get
        Set(value As String)
            _campoEmFoco = value
        End Set
    End Property


    Public Property Codigo As String
        Get
            Return _codigo
        End Get
        Set(value As String)
            _codigo = value
        End Set
    End Property

    Public Property Senha As String
        Get
            Return _senha
        End Get
        Set(value As String)
            _senha = value
        End Set
    End Property

#End Region

#Region "Métodos"

    Public Sub defineCampoEmFoco(ByVal campo As String)
        Try
            _campoEmFoco = campo
        Catch ex As Exception
            ' Callers get a plain Exception with only the original message, so the original
            ' exception type and stack trace do not reach them.
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

End Class
