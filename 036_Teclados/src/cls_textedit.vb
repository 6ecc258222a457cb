' Adapts a DevExpress TextEdit to the on-screen keyboard by editing its Text around the caret.
' Escrever inserts or appends the key, Espacar does the same with a space, and Apagar removes one
' character or clears a full selection. When CampoNumerico is set, Escrever first filters keys
' through the base ValidaTeclasnumericas.
Imports DevExpress.XtraEditors
Public Class cls_textedit
    Inherits cls_controle
    Private _controle As TextEdit


    Public Property Controle As TextEdit
        Get
            Return _controle
        End Get
        Private Set(value As TextEdit)
            _controle = value
        End Set
    End Property

    Public Sub New(ByVal Controle As System.Windows.Forms.Control)
        _controle = Controle
    End Sub

    Public Overrides Sub Escrever()

        Try
            Dim comprimento As Integer = 0
            Dim posicao As Integer = 0

            ' A rejected key leaves Text untouched and only returns focus.
            If CampoNumerico = True Then

                If Not ValidaTeclasnumericas() Then
                    _controle.Focus()
                    Exit Sub
                End If

            End If



            comprimento = Len(_controle.Text)
            posicao = _controle.SelectionStart
            If comprimento = -1 Then comprimento = 0

            ' The key is inserted only when the caret is strictly inside the text. For example,
            ' Text "12" with caret 1 and Texto "5" gives "152" with the caret at 2, while caret 0
            ' appends and gives "125".
            If posicao > 0 And posicao < comprimento Then
                _controle.Text = _controle.Text.Insert(posicao, Texto)
                _controle.Focus()
                _controle.Select(posicao + Len(Texto), 0)
            Else
                _controle.Text = _controle.Text + Texto
                _controle.Focus()
                _controle.Select(posicao + 1, 1)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Overrides Sub Apagar()
        Dim Start As Integer = 0
        If Len(_controle.Text) > 0 Then
            Dim comp As Integer = Len(_controle.Text) - 1
            Dim Selecionado As Integer = _controle.SelectionStart 'ultima posicao do texto

            If comp >= 0 Then

                ' Start is the character before the caret, or index 0 at the start. For example,
                ' "abc" with caret 2 loses "b" and then selects index 1, while caret 0 loses "a".
                Start = Selecionado - 1
                If Start = -1 Then
                    Start = 0

                End If

                ' A selection longer than the last index covers the whole text, so everything is
                ' cleared.
                If (_controle.SelectionLength > comp) Then ' Se o tamanho do texto for maior ou igual
                    _controle.Text = ""
                    _controle.Focus()
                    Exit Sub
                End If


                If _controle.SelectionLength <= 0 Then ' se não há texto selecionado 
                    _controle.Text = _controle.Text.Remove(Start, 1)
                Else
                    ' A selection starting on the last character removes that character; any other
                    ' selection removes the one before it.
                    If Selecionado = comp Then ' se selecionado foi diferente
                        _controle.Text = _controle.Text.Remove(Selecionado, 1)

                    Else
                        _controle.Text = _controle.Text.Remove(Start, 1)
                    End If
                End If

                If Len(_controle.Text) > 0 Then
                    _controle.Select(Start, 1)
                End If

            End If
        End If
        _controle.Focus()

    End Sub
    Public Overrides Sub Espacar()
        Try
            Dim comprimento As Integer = 0
            Dim posicao As Integer = 0


            posicao = _controle.SelectionStart
            comprimento = Len(_controle.Text)
            ' Uses the same insert-or-append rule as Escrever and places the caret after the
            ' space.
            If posicao > 0 And posicao < comprimento Then
                _controle.Text = _controle.Text.Insert(posicao, " ")
                _controle.Focus()
                _controle.Select(posicao + 1, 0)
            Else
                _controle.Text = _controle.Text + " "
                _controle.Focus()
                _controle.Select(posicao + 1, 1)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
