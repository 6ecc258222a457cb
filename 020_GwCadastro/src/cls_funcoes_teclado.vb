' Drives input for an on-screen keyboard. The caller sets Controle, and each key method focuses
' that control and either sends keystrokes through SendKeys or, for backspace, edits the text of a
' TextEdit directly. The numeric and currency flags are kept as properties next to a private
' validator for single keys.
Option Compare Text
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.LookAndFeel
Imports GwEnum.Enuns
Imports System.Data.SqlClient
Imports Teclados
Public Class cls_funcoes_teclado

    Dim _controle As Control
    Dim _apenasNumeros As Boolean
    Dim _campoMoeda As Boolean
    Dim _executaOperacao As Boolean
    ''' <summary>
    ''' A blank TextEdit used only as the type to compare against; BackSpaceTextBox later replaces
    ''' it with the target control.
    ''' </summary>
    Dim campoTexto As New TextEdit
    Public container As IContainerControl

    Public Property ExecutaOperacao() As Boolean
        Get
            Return _executaOperacao
        End Get
        Set(ByVal value As Boolean)
            _executaOperacao = value
        End Set
    End Property
    Public Property CampoMoeda() As Boolean
        Get
            Return _campoMoeda
        End Get
        Set(ByVal value As Boolean)
            _campoMoeda = value
        End Set
    End Property
    Public Property ApenasNumeros() As Boolean
        Get
            Return _apenasNumeros
        End Get
        Set(ByVal value As Boolean)
            _apenasNumeros = value
        End Set
    End Property
    Public Property Controle As Control
        Get
            Return _controle
        End Get
        Set(ByVal value As Control)
            _controle = value
        End Set
    End Property

    ''' <summary>
    ''' Focus comes first because SendKeys types into whichever control is focused.
    ''' </summary>
    Public Sub Enter(Optional ByVal CampoAcionaMetodo As Boolean = False)
        Try
            _controle.Focus()
            SendKeys.Send("{ENTER}")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when Controle's exact runtime type is TextEdit, so subclasses are skipped. A
    ''' selection longer than the last index clears the field. With no selection, the character
    ''' before the cursor is removed; otherwise the selection is removed. Example: "1234" with the
    ''' cursor at 2 becomes "134", and the "3" at index 1 is then selected.
    ''' </summary>
    Public Sub BackSpaceTextBox()
        Try
            If _controle.GetType IsNot campoTexto.GetType Then
                Exit Sub
            End If
            campoTexto = CType(_controle, TextEdit)
            If Len(campoTexto.Text) > 0 Then
                Dim ultimaPosicao As Integer = Len(campoTexto.Text) - 1
                Dim posicaoCursor As Integer = campoTexto.SelectionStart
                If campoTexto.SelectionLength > ultimaPosicao Then
                    campoTexto.Text = ""
                    campoTexto.Focus()
                    Exit Sub
                End If
                If Not campoTexto.SelectionLength > 0 Then
                    If posicaoCursor > 0 Then campoTexto.Text = campoTexto.Text.Remove(posicaoCursor - 1, 1)
                Else
                    If posicaoCursor = ultimaPosicao Then
                        campoTexto.Text = campoTexto.Text.Remove(posicaoCursor, 1)
                    Else
                        campoTexto.Text = campoTexto.Text.Remove(posicaoCursor, campoTexto.SelectionLength)
                    End If
                End If
                campoTexto.Focus()
                If Len(campoTexto.Text) > 0 AndAlso posicaoCursor > 0 Then
                    campoTexto.Select(posicaoCursor - 1, 1)
                End If
            Else
                campoTexto.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' SendKeys treats +, ^, %, ~, braces and parentheses as key codes, so ValorDoCampo is sent as
    ''' a key string, not as literal text.
    ''' </summary>
    Public Sub EscreverTextBox(ByVal ValorDoCampo As String)
        Try
            _controle.Focus()
            SendKeys.Send(ValorDoCampo)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub EspacoTextBox()
        Try
            _controle.Focus()
            SendKeys.Send(" ")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The word BACKSPACE passes, case-insensitively under Option Compare Text. Otherwise only the
    ''' first character's ASCII byte is checked; characters outside ASCII become '?' and fail.
    ''' Digits and byte 8 pass, and currency mode also accepts '.' and ','. An empty string throws
    ''' on byteArray(0).
    ''' </summary>
    Private Function ValidaTeclasnumericas(ByVal valorTecla As String, Optional ByVal campoMoeda As Boolean = False) As Boolean
        Try
            If valorTecla = "BACKSPACE" Then
                Return True
            End If
            Dim byteArray() As Byte = System.Text.Encoding.ASCII.GetBytes(valorTecla)
            If campoMoeda Then
                If ((Chr(byteArray(0)) < "0"c And Not Chr(byteArray(0)) = "."c) Or Chr(byteArray(0)) > "9"c) _
                And byteArray(0) <> 8 And Not Chr(byteArray(0)) = ","c Then
                    Return False
                End If
            Else
                If (Chr(byteArray(0)) < "0"c Or Chr(byteArray(0)) > "9"c) _
                    And byteArray(0) <> 8 Then
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
