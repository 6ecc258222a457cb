' Base wrapper the keyboard drives. It holds the pressed key text and the numeric and currency
' flags. Its Escrever, Apagar and Espacar do nothing until a control-specific subclass overrides
' them.
Imports System.Text
Public Class cls_controle
    Private _texto As String
    Private _campoNumerico As Boolean
    Private _campoMoeda As Boolean


    Public Property CampoMoeda() As Boolean
        Get
            Return _campoMoeda
        End Get
        Set(ByVal value As Boolean)
            _campoMoeda = value
        End Set
    End Property

    Public Property CampoNumerico() As Boolean
        Get
            Return _campoNumerico
        End Get
        Set(value As Boolean)
            _campoNumerico = value
        End Set
    End Property

    Public Property Texto As String
        Get
            Return _texto
        End Get
        Set(value As String)
            _texto = value
        End Set
    End Property

    Public Overridable Sub Escrever()
    End Sub

    Public Overridable Sub Apagar()
    End Sub

    Public Overridable Sub Espacar()
    End Sub

    ''' <summary>
    ''' Only the first ASCII byte of Texto is checked, and "BACKSPACE" always passes. Without
    ''' CampoMoeda it accepts digits and Chr(8); with CampoMoeda it also accepts "." and ",". For
    ''' example, "," gives True with CampoMoeda and False without it. Non-ASCII characters encode as
    ''' "?" and are rejected. An empty Texto fails on the index and is rethrown as a plain
    ''' Exception.
    ''' </summary>
    Public Function ValidaTeclasnumericas() As Boolean

        Try

            If _texto = "BACKSPACE" Then
                Return True
            End If
            Dim VarValor() As Byte
            VarValor = Encoding.ASCII.GetBytes(_texto)

            If _campoMoeda = True Then
                If (Chr(VarValor(0)) < "0"c And Chr(VarValor(0)) <> "."c) Or (Chr(VarValor(0)) > "9"c) Then
                    If Chr(VarValor(0)) <> Chr(8) And Chr(VarValor(0)) <> ","c Then 'Permite que seja inserido ponto
                        Return False
                    End If
                End If
            Else

                If (Chr(VarValor(0)) < "0"c Or Chr(VarValor(0)) > "9"c) Then
                    If Chr(VarValor(0)) <> Chr(8) Then
                        Return False
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
